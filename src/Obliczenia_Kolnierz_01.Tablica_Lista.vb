Partial Public Class Obliczenia_Kolnierz_01
    Inherits System.Windows.Forms.Form


#Region "PREPARE TABLES"

    ''' <summary>
    ''' Resets DataGridView_ItemList to an empty grid of 37 columns, LP through Item_Status, and
    ''' sets its look and behaviour. A second call rebuilds the columns instead of appending
    ''' duplicates, so rows must be filled only after it runs.
    ''' </summary>
    Sub Tablica_Lista()

        ' Holds the name of the column being set up. The same value is passed as both the column
        ' Name and its header text, and then serves as the lookup key for every styling line of
        ' that column, so each lookup finds the column just added.
        Dim My_String As String = ""

        ' Every member access in this block refers to DataGridView_ItemList, the grid that the
        ' Zmienne_ routines and the stress routine read by column name.
        With DataGridView_ItemList
            ' Both collections are emptied so every call starts from nothing; any data already
            ' loaded into the grid is lost here.
            .Rows.Clear()
            ' Clearing the columns as well means Columns.Add below starts again at index 0, so the
            ' COLUMN numbers noted beside each name hold on every call.
            .Columns.Clear()
            ' New Font(family, size) builds a regular-style font, so only the family of the
            ' existing grid font carries over and any bold or italic on it is dropped.
            .Font = New Font(.Font.FontFamily, 10)
            ' Without the empty new-row placeholder, RowCount equals the number of data rows. The
            ' loops in Liczymy_Naprezenia_I_Cisnienie run to RowCount − 1 and call ToString on
            ' each Z cell, and a placeholder row with no value there would throw if a loop reached
            ' it.
            .AllowUserToAddRows = False
            ' Rows can then be removed only by code, so the grid keeps the rows the program adds
            ' until the next reset.
            .AllowUserToDeleteRows = False
            ' Users cannot drag column edges or row borders, so widths and heights come only from
            ' the settings in this method.
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            ' With MultiSelect off and full-row selection, at most one whole row is selected at a
            ' time.
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect

            ' Like the grid font above, this keeps only the family of the header font and sets it
            ' to 10 points in regular style. The bold is added on the following statement.
            .ColumnHeadersDefaultCellStyle.Font = New Font(.ColumnHeadersDefaultCellStyle.Font.FontFamily, 10)
            ' Built from the header font set on the line above, so it keeps that size; swapping
            ' the two lines would let the size line replace the bold font and drop the bold style.
            .ColumnHeadersDefaultCellStyle.Font = New Font(.ColumnHeadersDefaultCellStyle.Font, FontStyle.Bold)

            .ColumnHeadersHeight = 50
            ' The template applies only to rows created after this point, so rows added later get
            ' at least 50 pixels of height and, with row resizing off, keep it.
            .RowTemplate.MinimumHeight = 50

            .ColumnCount = 0
            .RowCount = 0

            'ADDING ALL NEEDED COLUMNS
            My_String = "LP" 'COLUMN 00
            ' The COLUMN numbers in the comments are zero-based positions. Adding or removing a
            ' column shifts every later one, so any access by index has to change together with
            ' this list.
            .Columns.Add(My_String, My_String)
            ' HeaderCell.Style affects only the header of this column. DefaultCellStyle applies to
            ' every cell in it that has no style of its own.
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' The bold font is derived from the grid's default cell font as it stands now, after
            ' the size change above; this holds for every column below. A later change of the grid
            ' font will not reach columns styled this way.
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            ' AllCells fits the width to the header and all cell contents. On a hidden column it
            ' takes effect only once the column is shown. Columns without a mode keep the grid's
            ' default width.
            .Columns(My_String).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            ' No column is sortable, so clicking a header never reorders rows; rows stay in the
            ' order they are added.
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            My_String = "Item_Type" 'COLUMN 01
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Item_Name and Item_Description are the only columns aligned left in both header and
            ' cells. Every other column is centred.
            My_String = "Item_Name" 'COLUMN 02
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Each of the five Zmienne_ routines copies this cell into its own description field,
            ' whatever kind of item the row holds.
            My_String = "Item_Description" 'COLUMN 03
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            ' Description is the only column with a width floor. With no autosize mode it is
            ' widened from the default to 200 pixels, and since users cannot resize columns it
            ' stays there.
            .Columns(My_String).MinimumWidth = 200
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Each Zmienne_ routine also reads this cell, into its own standard field, and the
            ' column is one of the three left visible.
            My_String = "Item_Standard" 'COLUMN 04
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' The Dim_ columns carry different quantities depending on the row kind. Dim_01 holds
            ' flange D, the pipe outside diameter Do (which Zmienne_Pipe also copies into
            ' Flange_A), the gasket type, or bolt Bs.
            My_String = "Dim_01" 'COLUMN 05
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Dim_02 holds flange K, the bolt circle that both flange calculations divide by n for
            ' Flange_DeltaB. It also holds the pipe wall en (copied into Flange_s), gasket Uz or
            ' bolt db.
            My_String = "Dim_02" 'COLUMN 06
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Dim_03 holds flange L, gasket Uw, or bolt As, which Zmienne_Sruba also shows in
            ' TextBox_BoltAs.
            My_String = "Dim_03" 'COLUMN 07
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Dim_04 holds the flange bolt count n, which is the divisor in Flange_DeltaB and the
            ' value shown in TextBox_BoltNumber. For other rows it holds gasket gu or bolt Pt.
            My_String = "Dim_04" 'COLUMN 08
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Dim_05 holds flange Bs or bolt db2.
            My_String = "Dim_05" 'COLUMN 09
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Dim_06 holds flange A, the outside diameter behind Aw = A − 2s, or bolt dn. For
            ' example, A = 60.3 and s = 2.9 give Aw = 54.5.
            My_String = "Dim_06" 'COLUMN 10
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Dim_07 and Dim_08 hold B1 and C1 for a type 01 flange. For a bolt row they are
            ' assigned as the SelectedIndex of ComboBox_BoltScrewMi and ComboBox_BoltScrewV, so
            ' they must be whole numbers within those lists.
            My_String = "Dim_07" 'COLUMN 11
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            My_String = "Dim_08" 'COLUMN 12
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Dim_09 and Dim_11 to Dim_14 are read only for type 11 flanges, as C2, H2, H3, N1 and
            ' s. Flange_h = H2 − H3 − C2, so for example 60 − 20 − 18 = 22.
            My_String = "Dim_09" 'COLUMN 13
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            My_String = "Dim_10" 'COLUMN 14
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            My_String = "Dim_11" 'COLUMN 15
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            My_String = "Dim_12" 'COLUMN 16
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' N1 from this column feeds g1 = (N1 − Aw) / 2 for a type 11 flange. Obliczenia_Pipe
            ' computes its own N1 and overwrites this value.
            My_String = "Dim_13" 'COLUMN 17
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Flange_s read from this column is replaced by the pipe en whenever Zmienne_Pipe runs
            ' after Zmienne_Kolnierz_Typ_11.
            My_String = "Dim_14" 'COLUMN 18
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Dim_15 is the face type. Both flange routines read Dim_16 and Dim_17 only when it is
            ' not 0, so rows with face type 0 may leave those two cells empty without failing.
            My_String = "Dim_15" 'COLUMN 19
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Dim_16 and Dim_17 become Flange_d1 and Flange_f1. With face type 0, both are set to
            ' zero instead.
            My_String = "Dim_16" 'COLUMN 20
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            My_String = "Dim_17" 'COLUMN 21
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            My_String = "Dim_18" 'COLUMN 22
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            My_String = "Dim_19" 'COLUMN 23
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            My_String = "Dim_20" 'COLUMN 24
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            My_String = "C1" 'COLUMN 25
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Z identifies the row kind. The stress routine compares its ToString with "0" and "2"
            ' for flanges and with Norma_Sruba.Item_Type for bolts, so the text must match
            ' exactly; for example, "0.0" would not match "0". The flange routines also pass its
            ' CInt value to Norma_Kolnierz.Get_Flange_Type_Name.
            My_String = "Z" 'COLUMN 26
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Flange, gasket and bolt rows copy this into their material standard field. Pipe rows
            ' do not read it.
            My_String = "Material_Standard" 'COLUMN 27
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' This column stays visible alongside the description and standard. Its AllCells width
            ' grows with the longest material name in the grid.
            My_String = "Material_Name" 'COLUMN 28
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' For flange and bolt rows this cell holds Rp20, used in the allowable stress
            ' formulas. For gasket rows it holds m. It is read straight into a Double, so text
            ' that is not a number ends in the error path.
            My_String = "RPPokojowa" 'COLUMN 29
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' For flanges and bolts this cell holds RpTS, and for gaskets it holds y. F_TS = RpTS
            ' / 1.5, so for example 192 gives 128, which then divides F_20 in the minimum test
            ' pressure.
            My_String = "RPObliczeniowa" 'COLUMN 30
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Rm enters the flange F_20 through Rm / 2.4 or Rm / 3, and the bolt limits through Rm
            ' / 4. For example, 800 / 4 = 200.
            My_String = "Material_Rm" 'COLUMN 31
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' The stress routine stores this value in an Integer, and only 0 and 1 have formulas.
            ' A fractional entry such as 0.4 is rounded on conversion and counts as 0.
            My_String = "Material_Type" 'COLUMN 32
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            ' This value is used only for Material_Type 1. There, its rounded value picks one of
            ' three bands: 35 or more, 30 up to 35, or below 30.
            My_String = "AElongation" 'COLUMN 33
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            My_String = "Test_Pressure" 'COLUMN 34
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            My_String = "Item_Utilization" 'COLUMN 35
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            My_String = "Item_Status" 'COLUMN 36
            .Columns.Add(My_String, My_String)
            .Columns(My_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(My_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(My_String).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Columns(My_String).SortMode = DataGridViewColumnSortMode.NotSortable

            'MAKE INVISIBLE SOME OF COLUMNS
            .Columns("LP").Visible = False
            ' Hidden columns keep their cell values and can still be read and written by name. Of
            ' the 37 columns only Item_Description, Item_Standard and Material_Name are displayed.
            ' Each name here must match one added above exactly; otherwise the lookup returns
            ' Nothing and the line throws.
            .Columns("Item_Type").Visible = False
            .Columns("Item_Name").Visible = False
            ' Setting Visible to True restates the default for new columns, but it keeps the
            ' visibility of all 37 columns listed in one place.
            .Columns("Item_Description").Visible = True
            .Columns("Item_Standard").Visible = True
            .Columns("Dim_01").Visible = False
            .Columns("Dim_02").Visible = False
            .Columns("Dim_03").Visible = False
            .Columns("Dim_04").Visible = False
            .Columns("Dim_05").Visible = False
            .Columns("Dim_06").Visible = False
            .Columns("Dim_07").Visible = False
            .Columns("Dim_08").Visible = False
            .Columns("Dim_09").Visible = False
            .Columns("Dim_10").Visible = False
            .Columns("Dim_11").Visible = False
            .Columns("Dim_12").Visible = False
            .Columns("Dim_13").Visible = False
            .Columns("Dim_14").Visible = False
            .Columns("Dim_15").Visible = False
            .Columns("Dim_16").Visible = False
            .Columns("Dim_17").Visible = False
            .Columns("Dim_18").Visible = False
            .Columns("Dim_19").Visible = False
            .Columns("Dim_20").Visible = False
            .Columns("C1").Visible = False
            .Columns("Z").Visible = False
            .Columns("Material_Standard").Visible = False
            .Columns("Material_Name").Visible = True
            .Columns("RPPokojowa").Visible = False
            .Columns("RPObliczeniowa").Visible = False
            .Columns("Material_Rm").Visible = False
            .Columns("Material_Type").Visible = False
            .Columns("AElongation").Visible = False
            .Columns("Test_Pressure").Visible = False
            .Columns("Item_Utilization").Visible = False
            .Columns("Item_Status").Visible = False

        End With


    End Sub

#End Region


End Class
