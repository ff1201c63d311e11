''' <summary>
''' Shows the outcome of a licence check and exposes it through Validation_Status. After the form is
''' created, the Load handler centres it and applies fonts. The caller then runs Start, which picks
''' the check, sets the logo and fills the contact link. DEMO_Check compares the application
''' directory's last write time and the local clock with a fixed cutoff and with each other.
''' PEN_Check runs three USB checks in order. Both checks write their result into Validation_Status
''' and, on failure, into the two labels. The form disposes itself on close, so the caller must read
''' Validation_Status before closing it.
''' </summary>
Public Class LicenceValidation_01
    '-----------------------------------------------------------------------------------------------------------------------------------------
    Public Form_Event As String = ""
    '-----------------------------------------------------------------------------------------------------------------------------------------
    Public Task_DemoSessionEnded As String = "DEMO Session ended"
    ''' <summary>
    ''' These message texts are public fields, so a caller can replace them before Start runs. They
    ''' are read only when a check fails.
    ''' </summary>
    Public Task_DemoExpired As String = "DEMO Session expired on"
    Public Task_USBDriveNotReady As String = "USB Drive NOT READY"
    Public Task_USBKeyNotValid As String = "USB Key NOT VALID"
    Public Task_USBLicenceNotValid As String = "USB Licence NOT VALID"
    '-----------------------------------------------------------------------------------------------------------------------------------------
    Public Validation_Status As Boolean = False
    '-----------------------------------------------------------------------------------------------------------------------------------------

    Private Sub LicenceValidation_01_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '-------------------------------------------------------------------------------------------------------------------------------------
        Me.Location = New Point((Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2, (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2)
        Call Form_Font_Set()
        '-------------------------------------------------------------------------------------------------------------------------------------
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub LicenceValidation_01_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The form disposes itself once closed, so the same instance cannot be shown again and
        ' must be created anew.
        Dispose()
    End Sub
    Sub Form_Font_Set()
        With Me
            .Font = Form_STD_NormalFont
            .Label_Task.Font = Form_STD_NormalFont
            .Label_Item.Font = Form_STD_NormalFont
            .LinkLabel_Contact.Font = Form_STD_NormalFont
        End With
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------------------------
    Sub Start()
        Dim Local_String As String = ""
        '-------------------------------------------------------------------------------------------------------------------------------------
        Me.Text = Local_String
        If True Then
            ' The calendar logo goes with the date-based check.
            Me.PictureBox_Logo.Image = My.Resources.Calendar_Date_64x64
            Call DEMO_Check()
        End If
        If False Then
            Me.PictureBox_Logo.Image = My.Resources.Usb_Stick_64x64
            Call PEN_Check()
        End If
        ' The contact text is set after the check, so it appears whether validation passed or
        ' failed.
        Me.LinkLabel_Contact.Text = E_Mail_Adress
        '-------------------------------------------------------------------------------------------------------------------------------------
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------------------------
    Sub DEMO_Check()
        '-------------------------------------------------------------------------------------------------------------------------------------
        Dim Local_Control_Label As New Label
        '-------------------------------------------------------------------------------------------------------------------------------------
        If My.Computer.FileSystem.GetFileInfo(My.Application.Info.DirectoryPath).LastWriteTime.Year > 2025 _
           OrElse
           (My.Computer.FileSystem.GetFileInfo(My.Application.Info.DirectoryPath).LastWriteTime.Year = 2025 _
            And
            My.Computer.FileSystem.GetFileInfo(My.Application.Info.DirectoryPath).LastWriteTime.Month > 12) _
           OrElse
           (My.Computer.FileSystem.GetFileInfo(My.Application.Info.DirectoryPath).LastWriteTime.Year = 2025 _
            And
            My.Computer.FileSystem.GetFileInfo(My.Application.Info.DirectoryPath).LastWriteTime.Month = 12 _
            And
            My.Computer.FileSystem.GetFileInfo(My.Application.Info.DirectoryPath).LastWriteTime.Day > 30) _
            OrElse
           My.Computer.Clock.LocalTime.Year > 2025 _
           OrElse
           (My.Computer.Clock.LocalTime.Year = 2025 _
            And
            My.Computer.Clock.LocalTime.Month > 12) _
           OrElse
           (My.Computer.Clock.LocalTime.Year = 2025 _
            And
            My.Computer.Clock.LocalTime.Month = 12 _
            And
            My.Computer.Clock.LocalTime.Day > 30) _
           OrElse
           My.Computer.FileSystem.GetFileInfo(My.Application.Info.DirectoryPath).LastWriteTime.Year > My.Computer.Clock.LocalTime.Year _
           OrElse
           (My.Computer.FileSystem.GetFileInfo(My.Application.Info.DirectoryPath).LastWriteTime.Year = My.Computer.Clock.LocalTime.Year _
            And
            My.Computer.FileSystem.GetFileInfo(My.Application.Info.DirectoryPath).LastWriteTime.Month > My.Computer.Clock.LocalTime.Month) _
            OrElse
           (My.Computer.FileSystem.GetFileInfo(My.Application.Info.DirectoryPath).LastWriteTime.Year = My.Computer.Clock.LocalTime.Year _
            And
            My.Computer.FileSystem.GetFileInfo(My.Application.Info.DirectoryPath).LastWriteTime.Month = My.Computer.Clock.LocalTime.Month _
            And
            My.Computer.FileSystem.GetFileInfo(My.Application.Info.DirectoryPath).LastWriteTime.Day > My.Computer.Clock.LocalTime.Day) Then
            '---------------------------------------------------------------------------------------------------------------------------------
            Me.Label_Task.Text = Task_DemoSessionEnded
            ' This branch runs when the directory's last write date or today's date is past the
            ' cutoff. It also runs when the directory's last write date is later than today, with
            ' the two dates compared year first, then month, then day. Format with "00" pads the
            ' month and day to two digits, so 7 becomes "07".
            Me.Label_Item.Text = Task_DemoExpired & ": " & (2025).ToString & "-" & Format(12, "00") & "-" & Format(30, "00")
            ' Both labels are overwritten only on failure. On success they keep whatever text the
            ' designer gave them.
            Validation_Status = False
        Else
            Validation_Status = True
        End If
        '-------------------------------------------------------------------------------------------------------------------------------------
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------
    Sub PEN_Check()
        '-------------------------------------------------------------------------------------------------------------------------------------
        Dim Local_String As String = ""
        Dim Local_Control_Label As New Label
        '-------------------------------------------------------------------------------------------------------------------------------------
        If Not USBDrive_Ready() Then
            ' The three checks run in this fixed order, and the first one that returns False
            ' chooses the message. The checks after it are skipped, so the key is only read from a
            ' drive that reported ready.
            Local_String = Task_USBDriveNotReady
            GoTo Fail_Item
        End If
        If Not USBDrive_Key_Get() Then
            Local_String = Task_USBKeyNotValid
            GoTo Fail_Item
        End If
        If Not USBDrive_Key_Check() Then
            Local_String = Task_USBLicenceNotValid
            GoTo Fail_Item
        End If
        '-------------------------------------------------------------------------------------------------------------------------------------
        Validation_Status = True
        Exit Sub
Fail_Item:
        '-------------------------------------------------------------------------------------------------------------------------------------
        Label_Task.Text = ""
        Label_Item.Text = Local_String
        Validation_Status = False
        '-------------------------------------------------------------------------------------------------------------------------------------
    End Sub

    Private Sub LinkLabel_Contact_Click(sender As Object, e As EventArgs) Handles LinkLabel_Contact.Click
        ' Clicking the contact label starts Email_Create; the label text itself is only shown, not
        ' used by this handler.
        Call Email_Create()
    End Sub
End Class
