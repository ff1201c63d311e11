Partial Public Class Print_Form
    Inherits System.Windows.Forms.Form

    'Print Template Variable
    Public Sub Load_TemplateComboBox()
        'Parameter     : Print_Form.PrintTemplate
        'Article       : Template

        Dim Template As Integer = 0

        'Vymazanie obsahu ComboBox_PrintTemplate

        ComboBox_PrintTemplate.Items.Clear()

        'Prehľadávanie v PrintTemplate, velid ComboBox_PrintTemplate podľa zadaných ID Templates
        For Template = 0 To UBound(PrintTemplate)

            ' Rows of PrintTemplate are filled in order, so list indexes follow the row order and
            ' the first row becomes the default.
            ComboBox_PrintTemplate.Items.Add(PrintTemplate(Template, 0))

        Next

        'Nastavenie základného Index ComboBox_PrintTemplate
        ComboBox_PrintTemplate.SelectedIndex = 0

    End Sub
    Public Function GetTemplateIndex() As Integer
        'Description   : Funkcia vracia ID vybranej Template
        'Parameter     : Print_Form.PrintTemplate
        'Article       : Template

        Dim Template As Integer = 0
        Dim Label_Temp_TempNa_TemplateValue As New Label
        Dim Template_ID As Integer = 0

        'Prehľadávanie v PrintTemplate
        For Template = 0 To UBound(PrintTemplate)

            'Overevanie Template = Print_Form.ComboBox_PrintTemplate
            If PrintTemplate(Template, 0) = ComboBox_PrintTemplate.Text Then

                ' Column 0 holds the template name and column 1 its ID; the first matching name
                ' wins, and 0 is returned when none matches.
                Template_ID = PrintTemplate(Template, 1)
                Exit For

            End If

        Next

        'Vratenie ID z template
        Return Template_ID

    End Function
    Public Sub Load_LanguageComboBox()

        Dim Template As Integer = 0

        'Vymazanie obsahu ComboBox_PrintLanguage

        ComboBox_PrintLanguage.Items.Clear()

        ComboBox_PrintLanguage.Items.Add("EN")

        ' PL is offered only while the main form's PL menu item is available.
        If Master_Form.ToolStripMenuItem_PL.Available Then

            ComboBox_PrintLanguage.Items.Add("PL")

        End If

        ' Preselects the language from the main form's language button tooltip text.
        ComboBox_PrintLanguage.Text = Master_Form.ToolStripButton_Language.ToolTipText

    End Sub
    Public Sub ResetVariable()
        'Description   : Reset štandartných premenných
        'Parameter     : Private
        'Article       : Resetting, Printing, Variable

        TotalListOfChapterPerPage_STD = 33
        TotalListOfRemarksPerPage_STD = 30
        TotalBoltTighteningItemPerPage_STD = 20
        ' Page and row counters are 1-based.
        BoltTighteningList_PageQty = 1
        ScopeOfWeldTest_PageQty = 2
        CurrentPage = 1
        CurrentRow = 1

    End Sub
    Public Sub Start()
        'Description   : Form_Print parametre
        'Parameter     : Print_Form.ComboBox_PrintTemplate, Print_Form.Button_OK, Print_Form.Button_NO, Print_Form.Button_Preview, Print_Form.Icon
        'Article       : Template

        ResetVariable()

        ' Runs after ResetVariable, so page and row start at 1 and the per-page limits are at
        ' their standard values.
        BoltTightening_List_Update()

        Load_TemplateComboBox()

        Load_LanguageComboBox()

        Icon = My.Resources.Print

        Button_OK.Text = ""
        Button_OK.Image = My.Resources.Print_48x48

        Button_NO.Text = ""
        Button_NO.Image = My.Resources.Delete_48x48

        Button_Preview.Text = ""
        Button_Preview.Image = My.Resources.Page_Preview_48x48

    End Sub
    Public Sub Load_PrintersComboBox()
        'Parameter     : Print_Form.ComboBox_Printer
        'Article       : Printing

        Dim Printer_Item As Integer
        Dim PrinterSettings As New System.Drawing.Printing.PrinterSettings
        Dim Printer_ComboBox As ComboBox = ComboBox_Printer

        'Vymazanie obsahu ComboBox_Printer
        Printer_ComboBox.Items.Clear()

        'Prehľadávanie zoznamu konfigurovaných tlačiarní vo Windows, velid ComboBox_Printer
        For Printer_Item = 0 To System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1

            ' The list was cleared first, so each item's index equals Printer_Item and the check
            ' below reads the item just added.
            Printer_ComboBox.Items.Add(System.Drawing.Printing.PrinterSettings.InstalledPrinters(Printer_Item))

            ' PrinterSettings created with New points at the default printer, so this selects
            ' that printer; with no match, the first printer is selected below.
            If Printer_ComboBox.Items(Printer_Item).ToString = PrinterSettings.PrinterName.ToString Then

                Printer_ComboBox.SelectedIndex = Printer_Item

            End If

        Next
        ' An empty PrinterName throws under Mono, so the combo always ends with a printer selected.
        If Printer_ComboBox.SelectedIndex < 0 And Printer_ComboBox.Items.Count > 0 Then Printer_ComboBox.SelectedIndex = 0

        Printer_ComboBox = Nothing

    End Sub
End Class
