''' <summary>
''' Gates program start on a removable drive that carries a key file matching that drive.
''' PenDrv_Start runs three checks in order: USBDrive_Ready picks the first ready removable drive,
''' sets USBDrive_Path and fills USBDrive_Data from the volume and the key file's last write time.
''' USBDrive_Key_Get then reads the key file on that path into USBDrive_Key, and USBDrive_Key_Check
''' compares the two structures and checks the licence date against the clock. The module-level path
''' and both Key values are shared state, so the calls only work in that order. A failed check shows
''' a message and ends the process.
''' </summary>
Module PenDrive
    Public USBDrive_Path As String
    ''' <summary>
    ''' Key file name, appended directly to the drive's root name (such as "E:\"), so the file must
    ''' sit at the root of the drive.
    ''' </summary>
    Public USBKey_FileName = "DrvKey.key"
    ''' <summary>
    ''' Marker that must be the first string of each record in the key file; USBDrive_Key_Get
    ''' returns False when it differs.
    ''' </summary>
    Public USBKey_ID = "PenDrvKey"

    ''' <summary>
    ''' One layout serves both the values stored in the key file and the values measured from the
    ''' drive; USBDrive_Key_Get reads the fields in this same order.
    ''' </summary>
    Structure Key
        Dim ID As String

        Dim Company_01 As String
        Dim Company_02 As String

        Dim DrvName As String
        Dim DrvCapasity As Double
        Dim DrvFileSystem As String
        Dim DrvSerial As String

        Dim Lic_Date As String
        Dim Lic_Date_Year As Double
        Dim Lic_Date_Month As Double
        Dim Lic_Date_Day As Double

        Dim Create_Date As String
        Dim Create_Date_Year As Double
        Dim Create_Date_Month As Double
        Dim Create_Date_Day As Double

        Dim Create_Time As String
        Dim Create_Time_Hour As Double
        Dim Create_Time_Minute As Double

    End Structure

    ''' <summary>
    ''' Filled from the key file by USBDrive_Key_Get.
    ''' </summary>
    Public USBDrive_Key As Key

    ''' <summary>
    ''' Filled from the drive by USBDrive_Ready; its Lic fields are never set there, since the
    ''' licence date comes only from the key.
    ''' </summary>
    Public USBDrive_Data As Key

    Public Sub PenDrv_Start()
        Dim strMsg As String = ""

        Dim label_Penilde_SN As New Label

        ' Order matters: each later check reads state that the previous one set.
        If USBDrive_Ready() = False Then
            strMsg = "USB Drive NOT READY" : GoTo PenDrive_Err
        End If

        If USBDrive_Key_Get() = False Then
            strMsg = "USB Key NOT VALID" : GoTo PenDrive_Err
        End If

        If USBDrive_Key_Check() = False Then
            strMsg = "USB Licence NOT VALID" : GoTo PenDrive_Err
        End If

        Exit Sub
' Shared failure exit; End stops the whole application, not just this sub.
PenDrive_Err:
        MsgBox(strMsg, MsgBoxStyle.Critical, "USB Drive Check Report")
        End
    End Sub

    Public Function USBDrive_Ready() As Boolean
        Dim label_Penilde_SN As New Label
        Dim DriveList_ComputerFS_Index As Integer = 0
        Dim DriveList_ComputerFS_SN As Object
        Dim Key_Create_Info As DateTime

        ' Any runtime error below, including the drive lookups and the COM calls, makes the
        ' function return False.
        On Error GoTo Function_Error

        ' Stops at the first removable drive that is ready, leaving the index on that drive.
        For DriveList_ComputerFS_Index = 0 To My.Computer.FileSystem.Drives.Count - 1
            If My.Computer.FileSystem.Drives.Item(DriveList_ComputerFS_Index).DriveType = IO.DriveType.Removable And My.Computer.FileSystem.Drives.Item(DriveList_ComputerFS_Index).IsReady = True Then
                Exit For
            End If
        Next

        If My.Computer.FileSystem.Drives.Item(DriveList_ComputerFS_Index).DriveType = IO.DriveType.Removable And My.Computer.FileSystem.Drives.Item(DriveList_ComputerFS_Index).IsReady = False Then
            Exit Function
        End If

        USBDrive_Path = My.Computer.FileSystem.Drives.Item(DriveList_ComputerFS_Index).Name

        ' A ready removable drive without the key file at its root counts as not ready.
        If My.Computer.FileSystem.FileExists(USBDrive_Path + USBKey_FileName) = False Then
            GoTo Function_Error
        End If

        USBDrive_Path = My.Computer.FileSystem.Drives.Item(DriveList_ComputerFS_Index).Name
        USBDrive_Data.DrvName = My.Computer.FileSystem.Drives.Item(DriveList_ComputerFS_Index).VolumeLabel
        ' TotalSize is in bytes, so this stores kilobytes; for example, 8,000,000,000 bytes gives
        ' 7812500, and the key must hold the same value for the check to pass.
        USBDrive_Data.DrvCapasity = My.Computer.FileSystem.Drives.Item(DriveList_ComputerFS_Index).TotalSize / 1024
        USBDrive_Data.DrvFileSystem = My.Computer.FileSystem.Drives.Item(DriveList_ComputerFS_Index).DriveFormat

        ' Late-bound Scripting.FileSystemObject calls reduce the path to its drive name and read
        ' the volume serial number, which DriveInfo does not expose.
        DriveList_ComputerFS_SN = CreateObject("Scripting.FileSystemObject").GetDrive(CreateObject("Scripting.FileSystemObject").GetDriveName(CreateObject("Scripting.FileSystemObject").GetAbsolutePathName(USBDrive_Path)))
        USBDrive_Data.DrvSerial = DriveList_ComputerFS_SN.SerialNumber.ToString

        ' The key file's last write time, not its creation time, fills the Create fields that
        ' USBDrive_Key_Check compares.
        Key_Create_Info = My.Computer.FileSystem.GetFileInfo(USBDrive_Path + USBKey_FileName).LastWriteTime()

        USBDrive_Data.Create_Date = Key_Create_Info.ToShortDateString()
        USBDrive_Data.Create_Date_Year = Key_Create_Info.Year
        USBDrive_Data.Create_Date_Month = Key_Create_Info.Month
        USBDrive_Data.Create_Date_Day = Key_Create_Info.Day

        USBDrive_Data.Create_Time = Key_Create_Info.ToShortTimeString()
        USBDrive_Data.Create_Time_Hour = Key_Create_Info.Hour
        USBDrive_Data.Create_Time_Minute = Key_Create_Info.Minute

        Return True

Function_Error:
        Return False
    End Function

    ''' <summary>
    ''' Each Exit Function here returns False through the default value, either when the file is
    ''' missing or when a record's ID differs.
    ''' </summary>
    Public Function USBDrive_Key_Get() As Boolean
        Dim label_Penilde_SN As New Label

        Dim USBDrive_FileStream As System.IO.FileStream
        Dim USBDrive_DataStream As System.IO.BinaryReader

        If My.Computer.FileSystem.FileExists(USBDrive_Path + USBKey_FileName) = False Then
            Exit Function
        End If

        USBDrive_FileStream = New System.IO.FileStream(USBDrive_Path + USBKey_FileName, IO.FileMode.Open, IO.FileAccess.Read)
        USBDrive_DataStream = New System.IO.BinaryReader(USBDrive_FileStream)

        ' Reads whole records until the stream ends; if there are several, the last one is kept.
        ' Fields must be read in the exact order and types they were written, because strings are
        ' length-prefixed and doubles take 8 bytes, so one mismatch shifts every later field.
        While USBDrive_FileStream.Length > USBDrive_FileStream.Position

            USBDrive_Key.ID = USBDrive_DataStream.ReadString

            If USBDrive_Key.ID <> USBKey_ID Then
                Exit Function
            End If

            USBDrive_Key.Company_01 = USBDrive_DataStream.ReadString
            USBDrive_Key.Company_02 = USBDrive_DataStream.ReadString

            USBDrive_Key.DrvName = USBDrive_DataStream.ReadString
            USBDrive_Key.DrvCapasity = USBDrive_DataStream.ReadDouble
            USBDrive_Key.DrvFileSystem = USBDrive_DataStream.ReadString
            USBDrive_Key.DrvSerial = USBDrive_DataStream.ReadString

            USBDrive_Key.Lic_Date = USBDrive_DataStream.ReadString
            USBDrive_Key.Lic_Date_Year = USBDrive_DataStream.ReadDouble
            USBDrive_Key.Lic_Date_Month = USBDrive_DataStream.ReadDouble
            USBDrive_Key.Lic_Date_Day = USBDrive_DataStream.ReadDouble

            USBDrive_Key.Create_Date = USBDrive_DataStream.ReadString
            USBDrive_Key.Create_Date_Year = USBDrive_DataStream.ReadDouble
            USBDrive_Key.Create_Date_Month = USBDrive_DataStream.ReadDouble
            USBDrive_Key.Create_Date_Day = USBDrive_DataStream.ReadDouble

            USBDrive_Key.Create_Time = USBDrive_DataStream.ReadString
            USBDrive_Key.Create_Time_Hour = USBDrive_DataStream.ReadDouble
            USBDrive_Key.Create_Time_Minute = USBDrive_DataStream.ReadDouble
        End While

        USBDrive_DataStream.Close()
        USBDrive_FileStream.Close()
        USBDrive_FileStream.Dispose()

        Return True
    End Function

    ''' <summary>
    ''' Each Exit Function returns False. Drive fields must match as trimmed strings, so DrvCapasity
    ''' is compared through its string form.
    ''' </summary>
    Public Function USBDrive_Key_Check() As Boolean
        Dim label_Penilde_SN As New Label
        If Trim$(USBDrive_Key.DrvName) <> Trim$(USBDrive_Data.DrvName) Then
            Exit Function
        End If

        If Trim$(USBDrive_Key.DrvCapasity) <> Trim$(USBDrive_Data.DrvCapasity) Then
            Exit Function
        End If

        If Trim$(USBDrive_Key.DrvFileSystem) <> Trim$(USBDrive_Data.DrvFileSystem) Then
            Exit Function
        End If

        If Trim$(USBDrive_Key.DrvSerial) <> Trim$(USBDrive_Data.DrvSerial) Then
            Exit Function
        End If

        ' The create date stored in the key must not be later than the key file's write date,
        ' compared by year, then month, then day.
        If USBDrive_Key.Create_Date_Year > USBDrive_Data.Create_Date_Year Then
            Exit Function
        ElseIf USBDrive_Key.Create_Date_Year = USBDrive_Data.Create_Date_Year Then
            If USBDrive_Key.Create_Date_Month > USBDrive_Data.Create_Date_Month Then
                Exit Function
            ElseIf USBDrive_Key.Create_Date_Month = USBDrive_Data.Create_Date_Month Then
                If USBDrive_Key.Create_Date_Day > USBDrive_Data.Create_Date_Day Then
                    Exit Function
                End If
            End If
        End If

        ' The hour must match exactly and the stored minute must not be later; for example, a
        ' stored 14:05 passes against a file time of 14:07 but fails against 15:01.
        If USBDrive_Key.Create_Time_Hour <> USBDrive_Data.Create_Time_Hour Then
            Exit Function
        ElseIf USBDrive_Key.Create_Time_Hour = USBDrive_Data.Create_Time_Hour Then
            If USBDrive_Key.Create_Time_Minute > USBDrive_Data.Create_Time_Minute Then
                Exit Function
            End If
        End If

        ' The licence date must be today or later: a stored year, month and day equal to today's
        ' passes, while a day one less in the same month fails.
        If USBDrive_Key.Lic_Date_Year < Now.Year Then
            Exit Function
        ElseIf USBDrive_Key.Lic_Date_Year = Now.Year Then
            If USBDrive_Key.Lic_Date_Month < Now.Month Then
                Exit Function
            ElseIf USBDrive_Key.Lic_Date_Month = Now.Month Then
                If USBDrive_Key.Lic_Date_Day < Now.Day Then
                    Exit Function
                End If
            End If
        End If

        Return True

    End Function

End Module
