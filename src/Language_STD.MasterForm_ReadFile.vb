' Applies display text to the main form's menus and toolbar and to the progress task names used by
' ReadFile_01. Every caption starts from an English default, is looked up with
' LanguageMain_Get_Word by section name and key, and is replaced only when the lookup returns a
' non-empty string. The two routines share no state and may run in either order. Each writes
' straight into its target object's members, so that object must exist when the routine is called.
Partial Module Language_STD

    ''' <summary>
    ''' Uses the lookup section "MasterForm_Language". Keys follow the designer-style names such as
    ''' "NewToolStripMenuItem.Text", not the control names such as ToolStripMenuItem_New, so a
    ''' translation file must use the key strings exactly as written here. A found word is fetched
    ''' twice, once for the test and once for the assignment.
    ''' </summary>
    Sub MasterForm_Language()
        Dim txt As String = ""
        With Master_Form
            ' txt is reset to a default before every lookup, so a translation found for one
            ' control can never carry over to the next control when its own key is missing or
            ' empty.
            txt = "File"
            If LanguageMain_Get_Word("MasterForm_Language", "FileMenu.Text") <> "" Then txt = LanguageMain_Get_Word("MasterForm_Language", "FileMenu.Text")
            .toolStripMenuItem_FileMenu.Text = txt
            txt = "New"
            If LanguageMain_Get_Word("MasterForm_Language", "NewToolStripMenuItem.Text") <> "" Then txt = LanguageMain_Get_Word("MasterForm_Language", "NewToolStripMenuItem.Text")
            .ToolStripMenuItem_New.Text = txt
            ' A menu item and its toolbar button share one caption. New, Open, Save, Print preview
            ' and Print set both, while Save as and Exit set only the menu item.
            .ToolStripButton_New.Text = txt
            txt = "Open"
            If LanguageMain_Get_Word("MasterForm_Language", "OpenToolStripMenuItem.Text") <> "" Then txt = LanguageMain_Get_Word("MasterForm_Language", "OpenToolStripMenuItem.Text")
            .ToolStripMenuItem_Open.Text = txt
            .ToolStripButton_Open.Text = txt
            txt = "Save"
            If LanguageMain_Get_Word("MasterForm_Language", "SaveToolStripMenuItem.Text") <> "" Then txt = LanguageMain_Get_Word("MasterForm_Language", "SaveToolStripMenuItem.Text")
            .ToolStripMenuItem_Save.Text = txt
            .ToolStripButton_Save.Text = txt
            txt = "Save as"
            If LanguageMain_Get_Word("MasterForm_Language", "SaveAsToolStripMenuItem.Text") <> "" Then txt = LanguageMain_Get_Word("MasterForm_Language", "SaveAsToolStripMenuItem.Text")
            .ToolStripMenuItem_SaveAs.Text = txt
            txt = "Print preview"
            If LanguageMain_Get_Word("MasterForm_Language", "PrintPreviewToolStripMenuItem.Text") <> "" Then txt = LanguageMain_Get_Word("MasterForm_Language", "PrintPreviewToolStripMenuItem.Text")
            .ToolStripMenuItem_PrintPreview.Text = txt
            .ToolStripButton_PrintPreview.Text = txt
            txt = "Print"
            If LanguageMain_Get_Word("MasterForm_Language", "PrintToolStripMenuItem.Text") <> "" Then txt = LanguageMain_Get_Word("MasterForm_Language", "PrintToolStripMenuItem.Text")
            .ToolStripMenuItem_Print.Text = txt
            .ToolStripButton_Print.Text = txt
            txt = "Exit"
            If LanguageMain_Get_Word("MasterForm_Language", "ExitToolStripMenuItem.Text") <> "" Then txt = LanguageMain_Get_Word("MasterForm_Language", "ExitToolStripMenuItem.Text")
            .ToolStripMenuItem_Exit.Text = txt
            ' "Edit" is the default for two separate keys, the top-level menu here and the item
            ' below. Each can be translated on its own: for example, setting only EditMenu.Text
            ' changes the menu caption and leaves the item as "Edit".
            txt = "Edit"
            If LanguageMain_Get_Word("MasterForm_Language", "EditMenu.Text") <> "" Then txt = LanguageMain_Get_Word("MasterForm_Language", "EditMenu.Text")
            .ToolStripMenuItem_EditMenu.Text = txt
            txt = "Add"
            If LanguageMain_Get_Word("MasterForm_Language", "AddItemToolStripMenuItem.Text") <> "" Then txt = LanguageMain_Get_Word("MasterForm_Language", "AddItemToolStripMenuItem.Text")
            .ToolStripMenuItem_AddItem.Text = txt
            txt = "Edit"
            If LanguageMain_Get_Word("MasterForm_Language", "EditItemToolStripMenuItem.Text") <> "" Then txt = LanguageMain_Get_Word("MasterForm_Language", "EditItemToolStripMenuItem.Text")
            .ToolStripMenuItem_EditItem.Text = txt
            txt = "Delete"
            If LanguageMain_Get_Word("MasterForm_Language", "DeleteItemToolStripMenuItem.Text") <> "" Then txt = LanguageMain_Get_Word("MasterForm_Language", "DeleteItemToolStripMenuItem.Text")
            .ToolStripMenuItem_DeleteItem.Text = txt
            ' The window-arrangement captions follow the same default-then-override pattern. The
            ' keys keep the designer spelling, so "WindowsMenu.Text" sets
            ' ToolStripMenuItem_WindowsMenu.
            txt = "Window"
            If LanguageMain_Get_Word("MasterForm_Language", "WindowsMenu.Text") <> "" Then txt = LanguageMain_Get_Word("MasterForm_Language", "WindowsMenu.Text")
            .ToolStripMenuItem_WindowsMenu.Text = txt
            txt = "Cascade"
            If LanguageMain_Get_Word("MasterForm_Language", "CascadeToolStripMenuItem.Text") <> "" Then txt = LanguageMain_Get_Word("MasterForm_Language", "CascadeToolStripMenuItem.Text")
            .ToolStripMenuItem_Cascade.Text = txt
            txt = "Tile horizontal"
            If LanguageMain_Get_Word("MasterForm_Language", "TileHorizontalToolStripMenuItem.Text") <> "" Then txt = LanguageMain_Get_Word("MasterForm_Language", "TileHorizontalToolStripMenuItem.Text")
            .ToolStripMenuItem_TileHorizontal.Text = txt
            txt = "Tile vertical"
            If LanguageMain_Get_Word("MasterForm_Language", "TileVerticalToolStripMenuItem.Text") <> "" Then txt = LanguageMain_Get_Word("MasterForm_Language", "TileVerticalToolStripMenuItem.Text")
            .ToolStripMenuItem_TileVertical.Text = txt
            txt = "Close all"
            If LanguageMain_Get_Word("MasterForm_Language", "CloseAllToolStripMenuItem.Text") <> "" Then txt = LanguageMain_Get_Word("MasterForm_Language", "CloseAllToolStripMenuItem.Text")
            .ToolStripMenuItem_CloseAll.Text = txt
            txt = "Arrange icon"
            If LanguageMain_Get_Word("MasterForm_Language", "ArrangeIconsToolStripMenuItem.Text") <> "" Then txt = LanguageMain_Get_Word("MasterForm_Language", "ArrangeIconsToolStripMenuItem.Text")
            .ToolStripMenuItem_ArrangeIcons.Text = txt
        End With
    End Sub

    ''' <summary>
    ''' Uses the lookup section "ReadFile_01". Each key equals the name of the property it fills,
    ''' for example "TaskName_Buffering" fills .TaskName_Buffering.
    ''' </summary>
    Sub ReadFile_Language()
        Dim txt As String = ""
        With ReadFile_01
            txt = "Buffering"
            If LanguageMain_Get_Word("ReadFile_01", "TaskName_Buffering") <> "" Then txt = LanguageMain_Get_Word("ReadFile_01", "TaskName_Buffering")
            ' The suffix is added after the lookup, so it applies to both defaults and
            ' translations, and translation entries should hold only the bare text. For example,
            ' "Buffering" becomes "Buffering ...". A translation that already ends in "..." would
            ' get a second suffix.
            txt += " ..."
            .TaskName_Buffering = txt
            txt = "Project data processing"
            If LanguageMain_Get_Word("ReadFile_01", "TaskName_ProjectData") <> "" Then txt = LanguageMain_Get_Word("ReadFile_01", "TaskName_ProjectData")
            txt += " ..."
            .TaskName_ProjectData = txt
            txt = "Pipe conditions processing"
            If LanguageMain_Get_Word("ReadFile_01", "TaskName_PipeConditions") <> "" Then txt = LanguageMain_Get_Word("ReadFile_01", "TaskName_PipeConditions")
            txt += " ..."
            .TaskName_PipeConditions = txt
            txt = "Pipe elements processing"
            If LanguageMain_Get_Word("ReadFile_01", "TaskName_PipeItems") <> "" Then txt = LanguageMain_Get_Word("ReadFile_01", "TaskName_PipeItems")
            txt += " ..."
            .TaskName_PipeItems = txt
            ' Same pattern for the validation step: the default or translated text gets " ..."
            ' appended before it is stored in TaskName_PipeItemsValidate.
            txt = "Pipe elements validate"
            If LanguageMain_Get_Word("ReadFile_01", "TaskName_PipeItemsValidate") <> "" Then txt = LanguageMain_Get_Word("ReadFile_01", "TaskName_PipeItemsValidate")
            txt += " ..."
            .TaskName_PipeItemsValidate = txt
            txt = "Pipe remarks processing"
            If LanguageMain_Get_Word("ReadFile_01", "TaskName_PipeRemarks") <> "" Then txt = LanguageMain_Get_Word("ReadFile_01", "TaskName_PipeRemarks")
            txt += " ..."
            .TaskName_PipeRemarks = txt
            ' This is the last of the seven task names. Each one is assigned independently, so
            ' adding a step means adding another default, lookup, suffix and assignment block
            ' here.
            txt = "Finishing processing"
            If LanguageMain_Get_Word("ReadFile_01", "TaskName_Finishing") <> "" Then txt = LanguageMain_Get_Word("ReadFile_01", "TaskName_Finishing")
            txt += " ..."
            .TaskName_Finishing = txt
        End With
    End Sub

End Module
