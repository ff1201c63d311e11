' Prepares the flange-dimension form and keeps its controls consistent with what the user has
' entered. Start clears and limits the inputs, loads the three combo lists and sets the images.
' Form_Font_Set applies the shared normal and bold fonts. The flange-type and face-type handlers
' map the combo text to an index through Norma_Kolnierz, clear and enable only the dimension
' fields that type uses, swap the drawing and then call Klawisze, which enables Button_OK only
' once every required field passes. Flange_Norm_Check and Material_Norm_Check read the shared
' Normy array and Normy_Event flag and enable a standards button only if a matching data file
' exists on disk.
Partial Public Class Wymiary_Kolnierz
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Labels get Form_STD_NormalFont and every editable control or group box gets
    ''' Form_STD_BoldFont, so entered values stand out from their captions; a new field pair should
    ''' follow the same split.
    ''' </summary>
    Sub Form_Font_Set()                                                                                         'Podprogram ustawiania czcionki

        '---Form---
        Me.Font = Form_STD_NormalFont                                              'Form 

        '---Item---
        Me.GroupBox_Item.Font = Form_STD_BoldFont                                  'Group
        Me.TextBox_Item.Font = Form_STD_BoldFont                                   'TextBox

        '---Dimension---
        Me.GroupBox_Dimension.Font = Form_STD_BoldFont                             'Group
        Me.Label_ItemStandard.Font = Form_STD_NormalFont                           'Label
        Me.TextBox_ItemStandard.Font = Form_STD_BoldFont                           'TextBox
        Me.Label_FlangeType.Font = Form_STD_NormalFont                             'Label
        Me.ComboBox_FlangeType.Font = Form_STD_BoldFont                            'ComboBox

        Me.Label_D.Font = Form_STD_NormalFont                                      'Label
        Me.TextBox_D.Font = Form_STD_BoldFont                                      'TextBox
        Me.Label_K.Font = Form_STD_NormalFont                                      'Label
        Me.TextBox_K.Font = Form_STD_BoldFont                                      'TextBox
        Me.Label_L.Font = Form_STD_NormalFont                                      'Label
        Me.TextBox_L.Font = Form_STD_BoldFont                                      'TextBox
        Me.Label_BoltNumber.Font = Form_STD_NormalFont                             'Label
        Me.TextBox_BoltNumber.Font = Form_STD_BoldFont                             'TextBox
        Me.Label_BoltSize.Font = Form_STD_NormalFont                               'Label
        Me.TextBox_BoltSize.Font = Form_STD_BoldFont                               'TextBox

        ' A - H3
        Me.Label_A.Font = Form_STD_NormalFont                                      'Label
        Me.TextBox_A.Font = Form_STD_BoldFont                                      'TextBox
        Me.Label_B1.Font = Form_STD_NormalFont                                     'Label
        Me.TextBox_B1.Font = Form_STD_BoldFont                                     'TextBox
        Me.Label_FaceType.Font = Form_STD_NormalFont                               'Label
        Me.ComboBox_FaceType.Font = Form_STD_BoldFont                              'ComboBox

        Me.Label_FaceD1.Font = Form_STD_NormalFont                                 'Label
        Me.TextBox_FaceD1.Font = Form_STD_BoldFont                                 'TextBox
        Me.Label_FaceF1.Font = Form_STD_NormalFont                                 'Label
        Me.TextBox_FaceF1.Font = Form_STD_BoldFont                                 'TextBox


        Me.Label_C1.Font = Form_STD_NormalFont                                     'Label
        Me.TextBox_C1.Font = Form_STD_BoldFont                                     'TextBox
        Me.Label_C2.Font = Form_STD_NormalFont                                     'Label
        Me.TextBox_C2.Font = Form_STD_BoldFont                                     'TextBox
        Me.Label_C4.Font = Form_STD_NormalFont                                     'Label
        Me.TextBox_C4.Font = Form_STD_BoldFont                                     'TextBox

        Me.Label_H2.Font = Form_STD_NormalFont                                     'Label
        Me.TextBox_H2.Font = Form_STD_BoldFont                                     'TextBox
        Me.Label_H3.Font = Form_STD_NormalFont                                     'Label
        Me.TextBox_H3.Font = Form_STD_BoldFont                                     'TextBox
        Me.Label_N1.Font = Form_STD_NormalFont                                     'Label
        Me.TextBox_N1.Font = Form_STD_BoldFont                                     'TextBox
        Me.Label_S.Font = Form_STD_NormalFont                                      'Label
        Me.TextBox_S.Font = Form_STD_BoldFont                                      'TextBox

        '---Picure---
        Me.GroupBox_Picture.Font = Form_STD_BoldFont                               'Group

        '---Material---
        Me.GroupBox_Material.Font = Form_STD_BoldFont                              'Group

        Me.Label_MaterialStandard.Font = Form_STD_NormalFont                       'Label
        Me.TextBox_MaterialStandard.Font = Form_STD_BoldFont                       'TextBox
        Me.Label_MaterialName.Font = Form_STD_NormalFont                           'Label
        Me.TextBox_MaterialName.Font = Form_STD_BoldFont                           'TextBox

        Me.Label_RPPokojowa.Font = Form_STD_NormalFont                             'Label
        Me.TextBox_RPPokojowa.Font = Form_STD_BoldFont                             'TextBox
        Me.Label_RPObliczeniowa.Font = Form_STD_NormalFont                         'Label
        Me.TextBox_RPObliczeniowa.Font = Form_STD_BoldFont                         'TextBox
        Me.Label_Rm.Font = Form_STD_NormalFont                                     'Label
        Me.TextBox_Rm.Font = Form_STD_BoldFont                                     'TextBox

        Me.Label_MaterialType.Font = Form_STD_NormalFont                           'Label
        Me.ComboBox_MaterialType.Font = Form_STD_BoldFont                          'ComboBox
        Me.Label_AElongation.Font = Form_STD_NormalFont                            'Label
        Me.TextBox_AElongation.Font = Form_STD_BoldFont                            'TextBox

    End Sub

    Sub Start()
        ' Declared but not read anywhere in this method.
        Dim Materialtype As String = ""

        'Zaladowanie listy -> Flanges
        Load_FlangeType()

        'Zaladowanie listy -> Flanges
        Load_FaceType()

        'Zaladowanie listy -> Material
        Load_MType()

        '---Form---
        Me.Icon = My.Resources.Base

        '---Dimension---

        Me.TextBox_Item.MaxLength = 50
        ' Each dimension box is emptied before use, so Klawisze starts with a disabled OK button
        ' until the user fills the fields in again.
        Me.TextBox_ItemStandard.Text = ""
        ' Standard and name fields take the shared MaxText limit, while numeric fields are held to
        ' 10 characters, enough for a number typed by hand.
        Me.TextBox_ItemStandard.MaxLength = MaxText
        Me.TextBox_D.Text = ""
        Me.TextBox_D.MaxLength = 10
        Me.TextBox_K.Text = ""
        Me.TextBox_K.MaxLength = 10
        Me.TextBox_L.Text = ""
        Me.TextBox_L.MaxLength = 10
        Me.TextBox_BoltNumber.Text = ""
        Me.TextBox_BoltNumber.MaxLength = 10
        Me.TextBox_BoltSize.Text = ""
        Me.TextBox_BoltSize.MaxLength = 10
        Me.TextBox_A.Text = ""
        Me.TextBox_A.MaxLength = 10
        Me.TextBox_B1.Text = ""
        Me.TextBox_B1.MaxLength = 10
        Me.TextBox_C1.Text = ""
        Me.TextBox_C1.MaxLength = 10
        Me.TextBox_C2.Text = ""
        Me.TextBox_C2.MaxLength = 10
        Me.TextBox_C4.Text = ""
        Me.TextBox_C4.MaxLength = 10
        Me.TextBox_H2.Text = ""
        Me.TextBox_H2.MaxLength = 10
        Me.TextBox_H3.Text = ""
        Me.TextBox_H3.MaxLength = 10
        Me.TextBox_N1.Text = ""
        Me.TextBox_N1.MaxLength = 10
        Me.TextBox_S.Text = ""
        Me.TextBox_S.MaxLength = 10
        ' The standards buttons show only an icon, so their caption is blanked and the image is
        ' set from resources.
        Me.Button_ItemStandard.Text = ""
        Me.Button_ItemStandard.Image = My.Resources.Base_48x48

        Me.TextBox_FaceD1.Text = ""
        Me.TextBox_FaceD1.MaxLength = 10
        Me.TextBox_FaceF1.Text = ""
        Me.TextBox_FaceF1.MaxLength = 10

        ' The picture group has no caption and a white background so the flange and face drawings
        ' sit on a plain field.
        Me.GroupBox_Picture.Text = ""
        Me.GroupBox_Picture.BackColor = Color.White

        '---Material---

        Me.TextBox_MaterialStandard.Text = ""
        ' Material standard and name share the MaxText limit with the item standard, since all
        ' three hold free text rather than numbers.
        Me.TextBox_MaterialStandard.MaxLength = MaxText
        Me.TextBox_MaterialName.Text = ""
        Me.TextBox_MaterialName.MaxLength = MaxText
        Me.TextBox_RPPokojowa.Text = ""
        Me.TextBox_RPPokojowa.MaxLength = 10
        Me.TextBox_RPObliczeniowa.Text = ""
        Me.TextBox_RPObliczeniowa.MaxLength = 10
        Me.TextBox_AElongation.Text = ""
        Me.TextBox_AElongation.MaxLength = 10
        Me.TextBox_Rm.Text = ""
        Me.TextBox_Rm.MaxLength = 10
        Me.Button_MaterialStandard.Text = ""
        Me.Button_MaterialStandard.Image = My.Resources.Base_48x48

        'Button
        Me.Button_OK.Text = ""
        ' Button images and blank captions are set here, so both buttons show only icons whatever
        ' text the designer gave them.
        Me.Button_NO.Image = My.Resources.Delete_48x48
        Me.Button_NO.Text = ""
        Me.Button_OK.Image = My.Resources.Edit_48x48

    End Sub
    ''' <summary>
    ''' Button_OK is disabled first and re-enabled only at the very end, so any early Exit Sub or
    ''' error leaves it disabled. Text fields are compared only with "", while numeric fields are
    ''' compared with 0, which makes VB convert the text to a number: "25" gives 25 and passes, "0"
    ''' or "-3" exits, and text that cannot convert, such as "abc" or an empty box, raises a
    ''' conversion error.
    ''' </summary>
    Sub Klawisze()
        Dim Lab As New Label                                ' Zmienna tymczasowa 

        ' A failed text-to-number conversion jumps straight to Error_Exit, skipping the line that
        ' enables Button_OK, so an unreadable or empty numeric field silently keeps OK disabled.
        On Error GoTo Error_Exit:                           ' Obsluga bledow

        Me.Button_OK.Enabled = False

        ' ====================================================================================================================================
        If Me.TextBox_Item.Text = "" Then
            ' Item name must be non-empty; no other check is applied to it.
            Exit Sub
        End If
        ' ====================================================================================================================================
        If Me.TextBox_ItemStandard.Text = "" Then
            ' A standard must have been entered or picked before the dimensions are even looked
            ' at.
            Exit Sub
        End If
        ' ====================================================================================================================================
        If Me.TextBox_D.Text <= 0 Then
            ' D must convert to a number above zero; for example "0" exits here and an empty box
            ' fails the conversion and jumps to Error_Exit.
            Exit Sub
        End If
        ' ====================================================================================================================================
        If Me.TextBox_K.Text <= 0 Then
            Exit Sub
        End If
        ' ====================================================================================================================================
        If Me.TextBox_L.Text <= 0 Then
            Exit Sub
        End If
        ' ====================================================================================================================================
        If Me.TextBox_BoltNumber.Text <= 0 Then
            Exit Sub
        End If
        ' ====================================================================================================================================
        If Me.TextBox_BoltSize.Text = "" Then
            ' Bolt size is only tested for being non-empty, so a non-numeric entry such as a
            ' thread designation is accepted.
            Exit Sub
        End If
        ' ====================================================================================================================================
        If Norma_Kolnierz.Get_Flange_Type_Index(Me.ComboBox_FlangeType.Text) = 0 Then

            ' For flange type index 0 only A, B1 and C1 are required, matching the fields the
            ' flange-type handler enables for that index.
            If Me.TextBox_A.Text <= 0 Then
                Exit Sub
            End If
            If Me.TextBox_B1.Text <= 0 Then
                Exit Sub
            End If
            If Me.TextBox_C1.Text <= 0 Then
                Exit Sub
            End If

        End If
        ' ====================================================================================================================================
        If Norma_Kolnierz.Get_Flange_Type_Index(Me.ComboBox_FlangeType.Text) = 1 Then

            ' Index 1 requires just C4, the only type-specific field that handler leaves enabled.
            If Me.TextBox_C4.Text <= 0 Then
                Exit Sub
            End If
        End If
        ' ====================================================================================================================================
        If Norma_Kolnierz.Get_Flange_Type_Index(Me.ComboBox_FlangeType.Text) = 2 Then

            ' Index 2 requires A, C2, H2, H3, N1 and S. Any other index adds no type-specific
            ' checks, so the form can pass on the common fields alone.
            If Me.TextBox_A.Text <= 0 Then
                Exit Sub
            End If
            If Me.TextBox_C2.Text <= 0 Then
                Exit Sub
            End If
            If Me.TextBox_H2.Text <= 0 Then
                Exit Sub
            End If
            If Me.TextBox_H3.Text <= 0 Then
                Exit Sub
            End If
            If Me.TextBox_N1.Text <= 0 Then
                Exit Sub
            End If
            If Me.TextBox_S.Text <= 0 Then
                Exit Sub
            End If

        End If
        ' ====================================================================================================================================
        If Me.TextBox_MaterialStandard.Text = "" Then
            ' Material fields are checked last, after the dimensions, in the same
            ' empty-or-nonpositive style.
            Exit Sub
        End If
        ' ====================================================================================================================================
        If Me.TextBox_MaterialName.Text = "" Then
            Exit Sub
        End If
        ' ====================================================================================================================================
        If Me.TextBox_RPPokojowa.Text <= 0 Then
            ' The three strength values and the elongation must each convert to a positive number;
            ' "0" or unconvertible text keeps OK disabled.
            Exit Sub
        End If
        ' ====================================================================================================================================
        If Me.TextBox_RPObliczeniowa.Text <= 0 Then
            Exit Sub
        End If
        ' ====================================================================================================================================
        If Me.TextBox_Rm.Text <= 0 Then
            Exit Sub
        End If
        ' ====================================================================================================================================
        If Me.TextBox_AElongation.Text <= 0 Then
            Exit Sub
        End If
        ' ====================================================================================================================================

        Me.Button_OK.Enabled = True

' Reached both by normal fall-through after enabling the button and by the error jump, which is
' why enabling happens on the line before this label.
Error_Exit:

    End Sub

    ''' <summary>
    ''' Starts with Button_ItemStandard disabled and enables it on the first Normy entry found whose
    ''' NormItem is 5 and NormDim is 0 and whose NormFile exists under Master_Folder + Data_Dir.
    ''' </summary>
    Sub Flange_Norm_Check()                                                               'Podprogram sprawdzajacy czy normy dla ksztaltownika, materialu istnieja
        ' Entries whose NormItem equals this value are the ones treated as item standards by the
        ' loop below.
        Const ItemNorm As Integer = 5                                                   'Norma ksztaltownika
        Dim k As Integer = 0
        ' Plain string concatenation; Data_Dir and NormFile must supply any path separators for
        ' the file check to find the file.
        Dim Data_Master As String = Master_Folder + Data_Dir

        Me.Button_ItemStandard.Enabled = False

        ' When Normy_Event is False the array is not read at all and the button stays disabled.
        If Normy_Event = True Then

            'Normy - normy dla ksztaltownika
            For k = 0 To UBound(Normy) - 1
                ' All three conditions must hold together; a matching entry whose file is missing
                ' on disk is skipped and the search continues.
                If Normy(k).NormItem = ItemNorm And Normy(k).NormDim = 0 And _
                   My.Computer.FileSystem.FileExists(Data_Master + Normy(k).NormFile) Then
                    ' The first hit is enough, so the method returns at once without checking the
                    ' remaining entries.
                    Me.Button_ItemStandard.Enabled = True
                    Exit Sub
                End If
            Next k

        End If

    End Sub
    ''' <summary>
    ''' Same pattern as Flange_Norm_Check, for Button_MaterialStandard: disabled first, then enabled
    ''' on the first Normy entry that meets the conditions below and whose file exists.
    ''' </summary>
    Sub Material_Norm_Check()                                                             'Podprogram sprawdzajacy czy normy dla ksztaltownika, materialu istnieja
        ' Used as an upper bound here, not an equality test, so every NormItem from below up to 5
        ' qualifies.
        Const MaterialNorm As Integer = 6                                               'Norma materiau
        Dim k As Integer
        Dim Data_Master As String = Master_Folder + Data_Dir

        Me.Button_MaterialStandard.Enabled = False

        If Normy_Event = True Then

            'Normy - normy dla materialu
            For k = 0 To UBound(Normy) - 1
                ' Selects entries with NormItem less than 6 and NormMaterial 0; for example
                ' NormItem 5 with NormMaterial 0 qualifies, while NormItem 6 does not.
                If Normy(k).NormItem < MaterialNorm And Normy(k).NormMaterial = 0 Then
                    ' The file test runs only for entries that passed the first test, and a
                    ' missing file lets the loop go on to the next entry.
                    If My.Computer.FileSystem.FileExists(Data_Master + Normy(k).NormFile) Then
                        Me.Button_MaterialStandard.Enabled = True
                        Exit Sub
                    End If
                End If
            Next k

        End If

    End Sub

    ''' <summary>
    ''' Each branch clears all nine type-specific boxes, so values typed for a previous type never
    ''' carry over, then enables only the ones the chosen type uses and shows its drawing. The
    ''' branch sets here must match the checks in Klawisze, or OK could wait on a disabled box or
    ''' ignore a required one.
    ''' </summary>
    Private Sub ComboBox_FlangeType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_FlangeType.SelectedIndexChanged

        ' The index comes from Norma_Kolnierz rather than the combo's own SelectedIndex, so the
        ' branches depend on how that method maps the displayed text.
        If Norma_Kolnierz.Get_Flange_Type_Index(Me.ComboBox_FlangeType.Text) = 0 Then

            Me.TextBox_A.Text = ""
            Me.TextBox_A.Enabled = True
            Me.Label_A.Enabled = True

            Me.TextBox_B1.Text = ""
            Me.TextBox_B1.Enabled = True
            Me.Label_B1.Enabled = True

            Me.TextBox_C1.Text = ""
            Me.TextBox_C1.Enabled = True
            Me.Label_C1.Enabled = True

            Me.TextBox_C2.Text = ""
            Me.TextBox_C2.Enabled = False
            Me.Label_C2.Enabled = False

            Me.TextBox_C4.Text = ""
            Me.TextBox_C4.Enabled = False
            Me.Label_C4.Enabled = False

            Me.TextBox_H2.Text = ""
            Me.TextBox_H2.Enabled = False
            Me.Label_H2.Enabled = False

            Me.TextBox_H3.Text = ""
            Me.TextBox_H3.Enabled = False
            Me.Label_H3.Enabled = False

            Me.TextBox_N1.Text = ""
            Me.TextBox_N1.Enabled = False
            Me.Label_N1.Enabled = False

            Me.TextBox_S.Text = ""
            Me.TextBox_S.Enabled = False
            Me.Label_S.Enabled = False

            ' The drawing changes along with the field set, so the picture always shows the
            ' dimensions the user is asked for.
            Me.PictureBox_Flange.Image = My.Resources.FlangeType01

        End If

        ' Index 1 leaves only C4 enabled among the type-specific fields.
        If Norma_Kolnierz.Get_Flange_Type_Index(Me.ComboBox_FlangeType.Text) = 1 Then

            Me.TextBox_A.Text = ""
            Me.TextBox_A.Enabled = False
            Me.Label_A.Enabled = False

            Me.TextBox_B1.Text = ""
            Me.TextBox_B1.Enabled = False
            Me.Label_B1.Enabled = False

            Me.TextBox_C1.Text = ""
            Me.TextBox_C1.Enabled = False
            Me.Label_C1.Enabled = False

            Me.TextBox_C2.Text = ""
            Me.TextBox_C2.Enabled = False
            Me.Label_C2.Enabled = False

            Me.TextBox_C4.Text = ""
            Me.TextBox_C4.Enabled = True
            Me.Label_C4.Enabled = True

            Me.TextBox_H2.Text = ""
            Me.TextBox_H2.Enabled = False
            Me.Label_H2.Enabled = False

            Me.TextBox_H3.Text = ""
            Me.TextBox_H3.Enabled = False
            Me.Label_H3.Enabled = False

            Me.TextBox_N1.Text = ""
            Me.TextBox_N1.Enabled = False
            Me.Label_N1.Enabled = False

            Me.TextBox_S.Text = ""
            Me.TextBox_S.Enabled = False
            Me.Label_S.Enabled = False

            Me.PictureBox_Flange.Image = My.Resources.FlangeType05

        End If

        ' Index 2 enables A, C2, H2, H3, N1 and S and disables B1, C1 and C4.
        If Norma_Kolnierz.Get_Flange_Type_Index(Me.ComboBox_FlangeType.Text) = 2 Then

            Me.TextBox_A.Text = ""
            Me.TextBox_A.Enabled = True
            Me.Label_A.Enabled = True

            Me.TextBox_B1.Text = ""
            Me.TextBox_B1.Enabled = False
            Me.Label_B1.Enabled = False

            Me.TextBox_C1.Text = ""
            Me.TextBox_C1.Enabled = False
            Me.Label_C1.Enabled = False

            Me.TextBox_C2.Text = ""
            Me.TextBox_C2.Enabled = True
            Me.Label_C2.Enabled = True

            Me.TextBox_C4.Text = ""
            Me.TextBox_C4.Enabled = False
            Me.Label_C4.Enabled = False

            Me.TextBox_H2.Text = ""
            Me.TextBox_H2.Enabled = True
            Me.Label_H2.Enabled = True

            Me.TextBox_H3.Text = ""
            Me.TextBox_H3.Enabled = True
            Me.Label_H3.Enabled = True

            Me.TextBox_N1.Text = ""
            Me.TextBox_N1.Enabled = True
            Me.Label_N1.Enabled = True

            Me.TextBox_S.Text = ""
            Me.TextBox_S.Enabled = True
            Me.Label_S.Enabled = True

            ' An index outside 0 to 2 matches no branch, so fields, enables and picture stay as
            ' they were, and only the Klawisze check below runs.
            Me.PictureBox_Flange.Image = My.Resources.FlangeType11

        End If

        'Check form
        Call Klawisze()

    End Sub

    ''' <summary>
    ''' Clears both face boxes and enables them only for face types that need D1 and F1, then
    ''' re-checks the form. Because the boxes are cleared on every change, picking a face type again
    ''' wipes any D1 and F1 already entered.
    ''' </summary>
    Private Sub ComboBox_FaceType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_FaceType.SelectedIndexChanged

        ' Index 0 disables D1 and F1 and shows drawing A.
        If Norma_Kolnierz.Get_Face_Type_Index(Me.ComboBox_FaceType.Text) = 0 Then

            Me.TextBox_FaceD1.Text = ""
            Me.TextBox_FaceD1.Enabled = False
            Me.Label_FaceD1.Enabled = False

            Me.TextBox_FaceF1.Text = ""
            Me.TextBox_FaceF1.Enabled = False
            Me.Label_FaceF1.Enabled = False

            Me.PictureBox_Face.Image = My.Resources.FaceTypeA

        End If

        ' Indexes 1 and 2 share one branch: both enable D1 and F1 and show drawing B.
        If Norma_Kolnierz.Get_Face_Type_Index(Me.ComboBox_FaceType.Text) = 1 Or _
            Norma_Kolnierz.Get_Face_Type_Index(Me.ComboBox_FaceType.Text) = 2 Then

            Me.TextBox_FaceD1.Text = ""
            Me.TextBox_FaceD1.Enabled = True
            Me.Label_FaceD1.Enabled = True

            Me.TextBox_FaceF1.Text = ""
            Me.TextBox_FaceF1.Enabled = True
            Me.Label_FaceF1.Enabled = True

            ' Any other index leaves the face fields and picture unchanged.
            Me.PictureBox_Face.Image = My.Resources.FaceTypeB

        End If

        'Check form
        Call Klawisze()

    End Sub
End Class
