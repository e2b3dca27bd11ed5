' Builds a demonstration grid that shows one column for each grid column style, fills it with
' generated sample data, and lets the user change button display, auto-complete and auto-fit
' settings at run time. InitializeForm runs once from the constructor: it builds a list of style
' names, fills the combos and lookup arrays, creates a state lookup table and a column-styles
' table in one DataSet, builds value lists, adds random rows, and then binds the grid. Binding
' raises InitializeLayout, which assigns each column its style and value list. The combo and check
' box handlers then adjust that layout. The ISamplesBase members let a host show, hide and
' describe the form, and closing by the user only hides it.
Namespace SamplesExplorer
Public Class frmColumnStyles
    Implements ISamplesBase

    ''' <summary>
    ''' Index of each column style's name in the enum name list, used as the style value that
    ''' InitializeLayout applies to each grid column.
    ''' </summary>
    Private m_bInInit As Boolean
    ''' <summary>
    ''' Holds one entry per ColumnStyle enum name plus a final ULTRA_DROPDOWN entry; it is the
    ''' single source for the style combo items, the table's column names and the styles set in
    ''' InitializeLayout.
    ''' </summary>
    Private EnumItems As colEnumItems
    ''' <summary>
    ''' Holds two tables: the state lookup table named ULTRA_DROPDOWN, which feeds uddStateList, and
    ''' the "ColumnStyles" table that the grid binds to.
    ''' </summary>
    Private ds As DataSet
    ''' <summary>
    ''' ColumnStyle enum names in GetNames order; PopulateRecordset matches its first ten entries by
    ''' position.
    ''' </summary>
    Private ColumnTypeNames() As String
    ''' <summary>
    ''' Sample names, 43 entries (0 to 42), used for the names value list and for random cell
    ''' values.
    ''' </summary>
    Private arrNames() As String
    ''' <summary>
    ''' Each entry is a two-letter code followed by a display name; the two parts are split with
    ''' Substring(0, 2) and the rest.
    ''' </summary>
    Private arrStates() As String
    ''' <summary>
    ''' Holds the grid layout saved when auto-fit is turned on, so it can be restored when auto-fit
    ''' is turned off. It is created in the Load handler.
    ''' </summary>
    Private oldLayoutStream As System.IO.MemoryStream

    ''' <summary>
    ''' This one string serves as the extra EnumItems name, the grid column key and the lookup
    ''' table's TableName, so all three stay in step.
    ''' </summary>
    Const ULTRA_DROPDOWN As String = "DropDown/Multi-column bound dropdown"

    ''' <summary>
    ''' InitializeForm must run after InitializeComponent because it uses the designer-created grid,
    ''' combos and labels.
    ''' </summary>
    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        InitializeForm()

    End Sub

    ''' <summary>
    ''' The stream exists only after Load, so the auto-fit check box handler relies on the form
    ''' having been loaded first.
    ''' </summary>
    Private Sub frmColumnStyles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        oldLayoutStream = New System.IO.MemoryStream
    End Sub


    ''' <summary>
    ''' The call order matters: EnumItems must exist before the combo and table are built, the
    ''' arrays must be filled before the lookup table and value lists, and the table must exist
    ''' before rows are added. Value lists and uddStateList must be ready before SetDataBinding,
    ''' because binding raises InitializeLayout, which looks them up by key.
    ''' </summary>
    Private Sub InitializeForm()

        Me.chkAutoFillToColumn.Checked = False

        ' Clears any layout settings left from the designer, so only the settings made in
        ' InitializeLayout apply.
        Me.UltraGrid1.ResetDisplayLayout()
        ds = New DataSet()

        'the initvariables sets up our collection which will
        'define which buttons we will be drawing...
        InitVariables()
        PopulateStyleCombo()
        PopulateArrays()
        PopulateButtonStyleCombo()
        PopulateBoundDropdownRecordset()
        CreateColumnStyleRecordset()

        InitializeValueLists()
        PopulateRecordset()

        LoadScreenPrompts()

        ' Binds to the "ColumnStyles" table only; the state table in the same DataSet is reached
        ' through uddStateList.
        UltraGrid1.SetDataBinding(ds, "ColumnStyles")
        'reset the grid layout here
        Me.UltraGrid1.Refresh()


    End Sub


    ''' <summary>
    ''' Runs when binding creates the layout. On Error GoTo done sends any failure, such as a
    ''' missing column key, straight to the end, so the steps after the failing line are skipped and
    ''' ResumeLayout still runs.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        On Error GoTo done

        Dim EnumItemX As clsEnumItem
        With e.Layout

            ' Each column is named after its EnumItem, so the column found by name gets the style
            ' whose value is that item's index. The ULTRA_DROPDOWN item carries value 0.
            For Each EnumItemX In EnumItems
                .Bands(0).Columns(EnumItemX.Name).Style = CInt(EnumItemX.Value)
            Next

            If cboColumnStyle.Items.Count > 0 Then
                ' Changing the index from -1 to 0 raises cboColumnStyle_SelectedIndexChanged,
                ' which scrolls to the first style column and replaces the description label text.
                cboColumnStyle.SelectedIndex = 0
            End If

            .Override.RowSizingArea = Infragistics.Win.UltraWinGrid.RowSizingArea.EntireRow
            ' Scales the first row's height by 1.25; for example, a height of 20 becomes 25 after
            ' CInt rounding.
            UltraGrid1.Rows(0).Height = CInt(UltraGrid1.Rows(0).Height * 1.25)

            Dim oAppearance As Infragistics.Win.Appearance
            ' The existence check keeps a repeated InitializeLayout, for example after rebinding,
            ' from adding the "Activated" appearance key a second time.
            If Not .Appearances.Exists("Activated") Then

                'Create the appearance object for rows.

                oAppearance = .Appearances.Add("Activated")

                'Initialize the colors.

                oAppearance.BackColor = Color.Black
                oAppearance.ForeColor = Color.White

                oAppearance = Nothing

            End If

            With .Bands(0)
                .Override.CellAppearance.BackColor = Color.LightGray
                ' The keys "DropDownValidate" and "Presidents" must match the names used in
                ' InitializeValueLists; a missing key jumps to done.
                .Columns("DropDownValidate").ValueList = e.Layout.ValueLists("DropDownValidate")
                .Columns("DropDownList").ValueList = e.Layout.ValueLists("Presidents")
                .Columns("DropDown").ValueList = e.Layout.ValueLists("Presidents")
                .Columns("Edit").ValueList = e.Layout.ValueLists("Presidents")
                ' This column stores the two-letter code ("Inits") and shows the matching name
                ' through the bound dropdown.
                .Columns(ULTRA_DROPDOWN).ValueList = uddStateList
                ' Auto-complete starts off on the four text-entry lookup columns; chkAutoEdit
                ' later switches these same four between Append and None.
                .Columns("DropDownValidate").AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
                .Columns("DropDown").AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
                .Columns("Edit").AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
                .Columns(ULTRA_DROPDOWN).AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None

            End With

        End With

        ' With IncludeLiterals in both data and display mode, the separators from the resource
        ' mask stay part of the stored value as well as the shown text.
        e.Layout.Bands(0).Columns("DropDownCalendar").MaskInput = My.Resources.frmColumnStyles_DateFormat
        e.Layout.Bands(0).Columns("DropDownCalendar").MaskDataMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        e.Layout.Bands(0).Columns("DropDownCalendar").MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        e.Layout.Bands(0).Columns("TrackBar").MinValue = 0
        ' The 0 to 10 range matches the values rnd.Next(0, 11) puts in the TrackBar column.
        e.Layout.Bands(0).Columns("TrackBar").MaxValue = 10

        e.Layout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        e.Layout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem

done:
        UltraGrid1.ResumeLayout()

    End Sub

    Private Sub PopulateButtonStyleCombo()
        Dim iTotalNumberOfButtonStyles As Integer
        Dim i As Integer
        Dim MyArray() As String
        ' Items are added in GetNames order, and cboButtonWhenToDisplay_SelectedIndexChanged
        ' converts the selected index back to a ButtonDisplayStyle.
        MyArray = [Enum].GetNames(GetType(Infragistics.Win.UltraWinGrid.ButtonDisplayStyle))
        iTotalNumberOfButtonStyles = MyArray.Length
        With Me.cboButtonWhenToDisplay
            For i = 0 To iTotalNumberOfButtonStyles - 1
                .Items.Add(MyArray(i))
            Next
            ' Setting the index raises the change handler before the grid is bound; that handler
            ' swallows any exception.
            .SelectedIndex = 0
        End With
    End Sub

    Private Sub PopulateStyleCombo()
        With cboColumnStyle
            .DisplayMember = "Column Style"
            Dim EnumItem As clsEnumItem
            ' The items are the same strings as the grid column keys, so the selected text can be
            ' used directly as a column name.
            For Each EnumItem In EnumItems
                .Items.Add(EnumItem.Name)
            Next
        End With
    End Sub

    Private Sub PopulateArrays()
        ' ReDim with 42 gives 43 elements, indexes 0 to 42, which the random-index formulas and
        ' the value list rely on.
        ReDim arrNames(42)
        arrNames(0) = "George Washington"
        arrNames(1) = "John Adams"
        arrNames(2) = "Thomas Jefferson"
        arrNames(3) = "James Madison"
        arrNames(4) = "James Monroe"
        arrNames(5) = "John Quincy Adams"
        arrNames(6) = "Andrew Jackson"
        arrNames(7) = "Martin Van Buren"
        arrNames(8) = "William Henry Harrison"
        arrNames(9) = "John Tyler"
        arrNames(10) = "James Knox Polk"
        arrNames(11) = "Zachary Taylor"
        arrNames(12) = "Millard Fillmore"
        arrNames(13) = "Franklin Pierce"
        arrNames(14) = "James Buchanan"
        arrNames(15) = "Abraham Lincoln"
        arrNames(16) = "Andrew Johnson"
        arrNames(17) = "Ulysses Simpson Grant"
        arrNames(18) = "Rutherford Birchard Hayes"
        arrNames(19) = "James Abram Garfield"
        arrNames(20) = "Chester Alan Arthur"
        arrNames(21) = "Grover Cleveland"
        arrNames(22) = "Benjamin Harrison"
        arrNames(23) = "Grover Cleveland"
        arrNames(24) = "William McKinley"
        arrNames(25) = "Theodore Roosevelt"
        arrNames(26) = "William Howard Taft"
        arrNames(27) = "Woodrow Wilson"
        arrNames(28) = "Warren Gamaliel Harding"
        arrNames(29) = "Calvin Coolidge"
        arrNames(30) = "Herbert Clark Hoover"
        arrNames(31) = "Franklin Delano Roosevelt"
        arrNames(32) = "Harry S.Truman"
        arrNames(33) = "Dwight David Eisenhower"
        arrNames(34) = "John Fitzgerald Kennedy"
        arrNames(35) = "Lyndon Baines Johnson"
        arrNames(36) = "Richard Milhous Nixon"
        arrNames(37) = "Gerald Rudolph Ford"
        arrNames(38) = "James Earl Carter, Jr."
        arrNames(39) = "Ronald Wilson Reagan"
        arrNames(40) = "George Herbert Walker Bush"
        arrNames(41) = "William Jefferson Clinton"
        arrNames(42) = "George W. Bush"

        ' 56 elements, indexes 0 to 55; each string must be at least two characters long for the
        ' Substring calls.
        ReDim arrStates(55)
        arrStates(0) = "ALAlabama"
        arrStates(1) = "AKAlaska"
        arrStates(2) = "AZArizona"
        arrStates(3) = "ARArkansas"
        arrStates(4) = "CACalifornia"
        arrStates(5) = "CZCanal Zone"
        arrStates(6) = "COColorado"
        arrStates(7) = "CTConnecticut"
        arrStates(8) = "DEDelaware"
        arrStates(9) = "DNDenial"
        arrStates(10) = "DCDistrict of Columbia"
        arrStates(11) = "FLFlorida"
        arrStates(12) = "GAGeorgia"
        arrStates(13) = "GUGuam"
        arrStates(14) = "HIHawaii"
        arrStates(15) = "IDIdaho"
        arrStates(16) = "ILIllinois"
        arrStates(17) = "INIndiana"
        arrStates(18) = "IAIowa"
        arrStates(19) = "KSKansas"
        arrStates(20) = "KYKentucky"
        arrStates(21) = "LALouisiana"
        arrStates(22) = "MEMaine"
        arrStates(23) = "MDMaryland"
        arrStates(24) = "MAMassachusetts"
        arrStates(25) = "MIMichigan"
        arrStates(26) = "MNMinnesota"
        arrStates(27) = "MSMississippi"
        arrStates(28) = "MOMissouri"
        arrStates(29) = "MTMontana"
        arrStates(30) = "NENebraska"
        arrStates(31) = "NVNevada"
        arrStates(32) = "NHNew Hampshire"
        arrStates(33) = "NJNew Jersey"
        arrStates(34) = "NMNew Mexico"
        arrStates(35) = "NYNew York"
        arrStates(36) = "NCNorth Carolina"
        arrStates(37) = "NDNorth Dakota"
        arrStates(38) = "OHOhio"
        arrStates(39) = "OKOklahoma"
        arrStates(40) = "OROregon"
        arrStates(41) = "PAPennsylvania"
        arrStates(42) = "PRPuerto Rico"
        arrStates(43) = "RIRhode Island"
        arrStates(44) = "SCSouth Carolina"
        arrStates(45) = "SDSouth Dakota"
        arrStates(46) = "TNTennessee"
        arrStates(47) = "TXTexas"
        arrStates(48) = "UTUtah"
        arrStates(49) = "VTVermont"
        arrStates(50) = "VIVirgin Islands"
        arrStates(51) = "VAVirginia"
        arrStates(52) = "WAWashington"
        arrStates(53) = "WVWest Virginia"
        arrStates(54) = "WIWisconsin"
        arrStates(55) = "WYWyoming"
    End Sub

    ''' <summary>
    ''' Builds the two named value lists used by InitializeLayout. It must run before
    ''' SetDataBinding, and after PopulateArrays for the name list.
    ''' </summary>
    Private Sub InitializeValueLists()
        Dim iRow As Integer

        Dim oValueListItems As Infragistics.Win.ValueListItemsCollection

        With UltraGrid1.DisplayLayout.ValueLists

            ' Initialize with open values ("0"..."100").

            oValueListItems = .Add("DropDownValidate").ValueListItems

            ' Inserts 101 items in which the data value is the integer itself and the text is its
            ' string, for example 7 and "7"; this matches the Int32 type given to the
            ' DropDownValidate column.
            For iRow = 0 To 100
                oValueListItems.Insert(iRow, iRow, iRow.ToString())
            Next

            oValueListItems = Nothing

            ' Initialize with Presidents.
            ' PresidentIDs: 0...42

            oValueListItems = .Add("Presidents").ValueListItems


            ' Runs over indexes 0 to 42, with both the data value and the display text set to the
            ' name, so the string columns store the name itself.
            For iRow = LBound(arrNames) To UBound(arrNames)
                oValueListItems.Insert(iRow, arrNames(iRow), arrNames(iRow))
            Next

            oValueListItems = Nothing

        End With
    End Sub
    ''' <summary>
    ''' Adds 101 rows of generated values to the "ColumnStyles" table, which
    ''' CreateColumnStyleRecordset must have created. On Error Resume Next covers the rest of the
    ''' method, so a value that fails to convert or assign is skipped and that cell keeps its
    ''' default.
    ''' </summary>
    Private Sub PopulateRecordset()
        Dim rsLocal As DataTable
        Dim rowLocal As DataRow
        Dim iRand As Integer
        Dim rnd As New Random
        rsLocal = ds.Tables("ColumnStyles")
        On Error Resume Next
        For i As Integer = 0 To 100

            rowLocal = rsLocal.NewRow()
            For j As Integer = 0 To (rsLocal.Columns.Count - 1)
                ' Select Case takes the first matching branch. The first ten ColumnTypeNames
                ' entries are matched by position, so a name that also appears as a literal case
                ' further down is handled by its positional branch.
                Select Case rsLocal.Columns(j).ColumnName
                    Case ColumnTypeNames(0).ToString
                        ' With bounds 0 and 42 this is CInt(42 * r), so the index runs from 0 to
                        ' 42. For example, r = 0.99 gives 41.58, which rounds to 42.
                        iRand = CInt((arrNames.GetUpperBound(0) - arrNames.GetLowerBound(0)) * rnd.NextDouble() + arrNames.GetLowerBound(0))
                        rowLocal(j) = arrNames(iRand).ToString
                    Case ColumnTypeNames(1).ToString
                        iRand = CInt((arrNames.GetUpperBound(0) - arrNames.GetLowerBound(0)) * rnd.NextDouble() + arrNames.GetLowerBound(0))
                        rowLocal(j) = arrNames(iRand)
                    Case ColumnTypeNames(2).ToString
                        ' Produces a value from 10 up to just under 10001; for example, r = 0.5
                        ' gives 5005.5.
                        rowLocal(j) = CDec(9991 * rnd.NextDouble() + 10)
                    Case ColumnTypeNames(3).ToString
                        ' Int(2r - 1) is -1 for r below 0.5 and 0 otherwise, so CBool gives True
                        ' and False about equally often.
                        rowLocal(j) = CBool(Int((2 * rnd.NextDouble()) + -1))
                    Case ColumnTypeNames(4).ToString
                        rowLocal(j) = CBool(Int((2 * rnd.NextDouble()) + -1))
                    Case ColumnTypeNames(5).ToString
                        iRand = CInt((arrNames.GetUpperBound(0) - arrNames.GetLowerBound(0)) * rnd.NextDouble() + arrNames.GetLowerBound(0))
                        rowLocal(j) = arrNames(iRand)
                    Case ColumnTypeNames(6).ToString
                        iRand = CInt((arrNames.GetUpperBound(0) - arrNames.GetLowerBound(0)) * rnd.NextDouble() + arrNames.GetLowerBound(0))
                        rowLocal(j) = arrNames(iRand)
                    Case ColumnTypeNames(7).ToString
                        ' Int(101r) runs from 0 to 100; for example, r = 0.999 gives 100.899,
                        ' which truncates to 100.
                        rowLocal(j) = Int((101 * rnd.NextDouble()) + 0)
                    Case ColumnTypeNames(8).ToString
                        rowLocal(j) = "Press Me"
                    Case ColumnTypeNames(9).ToString
                        rowLocal(j) = DateAdd(DateInterval.Day, ((DateDiff(DateInterval.Day, #12/31/2005#, #1/1/1990#) + 1) * rnd.NextDouble()), #1/1/1990#)
                    Case "Date", "DateWithoutDropDown", "DateWithSpin", "DateTime", _
                      "DateTimeWithoutDropDown", "DateTimeWithSpin"
                        ' Every date, date-time and time column receives the current moment, so
                        ' all rows hold nearly the same value.
                        rowLocal(j) = DateTime.Now
                    Case "DropDownCalendar"
                        rowLocal(j) = DateTime.Now
                    Case "Color"
                        ' rnd.Next is non-negative, so its top byte, read as alpha, is at most
                        ' 127; re-creating the color with alpha 255 keeps the random RGB and makes
                        ' it opaque.
                        rowLocal(j) = Color.FromArgb(255, Color.FromArgb(rnd.Next))
                    Case "Currency"
                        ' The parity of a second random number picks the sign. The magnitude
                        ' CInt(r * 1000) runs from 0 to 1000; for example, r = 0.4567 gives 457.
                        If rnd.Next Mod 2 = 0 Then
                            rowLocal(j) = CInt(rnd.NextDouble * 100000 / 100)
                        Else
                            rowLocal(j) = -1 * CInt(rnd.NextDouble * 100000 / 100)
                        End If
                    Case "CurrencyNonNegative"
                        rowLocal(j) = CInt(rnd.NextDouble * 100000 / 100)
                    Case "CurrencyPositive"
                        ' Adding 1 keeps the value from 1 to 1001, so a draw that rounds to 0
                        ' never appears.
                        rowLocal(j) = 1 + CInt(rnd.NextDouble * 100000 / 100)
                    Case "DoubleWithSpin", "Double"
                        If rnd.Next Mod 2 = 0 Then
                            rowLocal(j) = CInt(rnd.NextDouble * 100000 / 100)
                        Else
                            rowLocal(j) = -1 * CInt(rnd.NextDouble * 100000 / 100)
                        End If
                    Case "DoubleNonNegativeWithSpin", "DoubleNonNegative"
                        rowLocal(j) = CInt(rnd.NextDouble * 100000 / 100)
                    Case "DoublePositiveWithSpin", "DoublePositive"
                        rowLocal(j) = 1 + CInt(rnd.NextDouble * 100000 / 100)
                    Case "Font"
                        rowLocal(j) = Me.Font.Name
                    Case "ImageWithShadow", "Image"
                        rowLocal(j) = SystemIcons.Information.ToBitmap

                    Case "IntegerWithSpin", "Integer"
                        ' The same sign choice as Currency but without the division, giving
                        ' magnitudes from 0 to 100000.
                        If rnd.Next Mod 2 = 0 Then
                            rowLocal(j) = CInt(rnd.NextDouble * 100000)
                        Else
                            rowLocal(j) = -1 * CInt(rnd.NextDouble * 100000)
                        End If
                    Case "IntegerPositiveWithSpin", "IntegerPositive"
                        ' The range is 1 to 100001; r = 0 gives 1.
                        rowLocal(j) = 1 + CInt(rnd.NextDouble * 100000)
                    Case "IntegerNonNegativeWithSpin", "IntegerNonNegative"
                        rowLocal(j) = CInt(rnd.NextDouble * 100000)
                    Case "Time", "TimeWithSpin"
                        rowLocal(j) = DateTime.Now
                    Case "TimeZone"
                        rowLocal(j) = System.TimeZone.CurrentTimeZone.StandardName
                    Case "URL"
                        rowLocal(j) = "http://www.Infragistics.com"
                    Case "FormattedText", "FormattedTextEditor"
                        ' The same markup string goes into every row, using font color plus bold,
                        ' italic and underline tags for the formatted-text styles to render.
                        rowLocal(j) = "<font color=""Red""><b>bold</b></font> <font color=""Olive""><i>italic</i></font> <font color=""Green""><u>underline</u></font>"
                    Case "TrackBar"
                        ' The upper bound is exclusive, so values run from 0 to 10, matching the
                        ' TrackBar MinValue and MaxValue.
                        rowLocal(j) = rnd.Next(0, 11)
                    Case ULTRA_DROPDOWN
                        ' Same formula over arrStates: CInt(55 * r) gives an index from 0 to 55.
                        ' Only the first two characters are stored, matching the "Inits"
                        ' ValueMember of uddStateList.
                        iRand = CInt((arrStates.GetUpperBound(0) - arrStates.GetLowerBound(0)) * rnd.NextDouble() + arrStates.GetLowerBound(0))
                        rowLocal(j) = arrStates(iRand).Substring(0, 2)
                End Select
            Next
            ' AcceptChanges after each Add marks the row Unchanged, so the generated data does not
            ' count as pending edits.
            rsLocal.Rows.Add(rowLocal)
            rowLocal.AcceptChanges()
        Next i
        rsLocal.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Builds the two-column state lookup table and binds uddStateList to it. It must run after
    ''' PopulateArrays and before binding the grid, because InitializeLayout assigns uddStateList to
    ''' the ULTRA_DROPDOWN column.
    ''' </summary>
    Private Sub PopulateBoundDropdownRecordset()
        Dim myTable As DataTable = New DataTable

        ' The table name doubles as the DataMember set below, so the two must stay equal.
        myTable.TableName = ULTRA_DROPDOWN
        Dim myColumn As DataColumn

        Dim myRow As DataRow

        ' Create the first column.
        myColumn = myTable.Columns.Add()
        myColumn.ColumnName = "Inits"
        myColumn.DataType = GetType(System.String)

        ' Create the second column.
        myColumn = myTable.Columns.Add()
        myColumn.ColumnName = "Names"
        myColumn.DataType = GetType(System.String)

        ' Each entry is split after two characters; for example, "ALAlabama" gives "AL" for Inits
        ' and "Alabama" for Names.
        For i As Integer = LBound(arrStates) To UBound(arrStates)

            myRow = myTable.NewRow()
            myRow.Item(0) = arrStates(i).Substring(0, 2)
            myRow.Item(1) = arrStates(i).Substring(2, Len(arrStates(i)) - 2)

            myTable.Rows.Add(myRow)

        Next
        myTable.AcceptChanges()
        ds.Tables.Add(myTable)

        'Now bind this to our dropdowns

        With uddStateList

            .DataSource = ds
            .DataMember = ULTRA_DROPDOWN

            ' The grid cell stores the Inits value, which PopulateRecordset produces with the same
            ' Substring(0, 2), and shows the matching Names value.
            .ValueMember = "Inits"
            .DisplayMember = "Names"

        End With


    End Sub

    ''' <summary>
    ''' Creates one column per EnumItems entry, in EnumItems order, with a data type chosen from its
    ''' style. Every entry comes from the ColumnStyle names except the ULTRA_DROPDOWN item, which
    ''' fails the IndexOf test and stays String.
    ''' </summary>
    Private Sub CreateColumnStyleRecordset()

        Dim rsLocal As DataTable = New DataTable
        rsLocal.TableName = "ColumnStyles"

        Dim MyArray() As String
        Dim i As clsEnumItem

        MyArray = [Enum].GetNames(GetType(Infragistics.Win.UltraWinGrid.ColumnStyle))

        For Each i In EnumItems
            Dim dataType As Type = GetType(System.String)
            Dim fieldLen As Integer = 0

            'check to see if the bintype is one of our types...if it is then handle it...
            If Array.IndexOf(MyArray, i.Name) >= 0 Then
                ' Parse ignores case and turns the name back into its enum value so that
                ' GetDataTypeForValue can choose a type.
                Dim ColumnStyle As Infragistics.Win.UltraWinGrid.ColumnStyle = CType([Enum].Parse(GetType(Infragistics.Win.UltraWinGrid.ColumnStyle), i.Name, True), Infragistics.Win.UltraWinGrid.ColumnStyle)
                GetDataTypeForValue(ColumnStyle, dataType, fieldLen)
            End If
            ' The column name equals the EnumItem name, which InitializeLayout and the style combo
            ' later use as the grid column key.
            Dim objColumn As DataColumn = rsLocal.Columns.Add(i.Name, dataType)
        Next i

        ds.Tables.Add(rsLocal)

    End Sub

    ''' <summary>
    ''' Returns the type through ByRef DataType and FieldLen. Branches that do not assign FieldLen
    ''' leave the caller's value, 0 from CreateColumnStyleRecordset, and any style not listed falls
    ''' to Case Else, giving String.
    ''' </summary>
    Private Sub GetDataTypeForValue(ByVal ColumnStyle As Infragistics.Win.UltraWinGrid.ColumnStyle, ByRef DataType As Type, ByRef FieldLen As Integer)

        'sets the data type for the column...
        Select Case ColumnStyle

            Case Infragistics.Win.UltraWinGrid.ColumnStyle.EditButton
                DataType = GetType(System.Decimal)
                FieldLen = 0

            Case Infragistics.Win.UltraWinGrid.ColumnStyle.Edit
                DataType = GetType(System.String)
                FieldLen = 512

            Case Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownValidate
                DataType = GetType(System.Int32)
                FieldLen = 512

            Case Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
                DataType = GetType(System.String)
                FieldLen = 512

            Case Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownCalendar
                DataType = GetType(System.DateTime)
                FieldLen = 0

            Case Infragistics.Win.UltraWinGrid.ColumnStyle.DropDown
                DataType = GetType(System.String)
                FieldLen = 512

            Case Infragistics.Win.UltraWinGrid.ColumnStyle.Default
                DataType = GetType(System.String)
                FieldLen = 1028

            Case Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
                DataType = GetType(System.Boolean)
                FieldLen = 0

            Case Infragistics.Win.UltraWinGrid.ColumnStyle.Button
                DataType = GetType(System.String)
                FieldLen = 128

            'dates
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.Date
                DataType = GetType(System.DateTime)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.DateWithoutDropDown
                DataType = GetType(System.DateTime)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.DateWithSpin
                DataType = GetType(System.DateTime)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.DateTime
                DataType = GetType(System.DateTime)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.DateTimeWithSpin
                DataType = GetType(System.DateTime)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.DateTimeWithoutDropDown
                DataType = GetType(System.DateTime)

            Case Infragistics.Win.UltraWinGrid.ColumnStyle.Color
                DataType = GetType(System.Drawing.Color)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.Currency
                DataType = GetType(System.Decimal)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.CurrencyNonNegative
                DataType = GetType(System.Decimal)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.CurrencyPositive
                DataType = GetType(System.Decimal)

            Case Infragistics.Win.UltraWinGrid.ColumnStyle.Double
                DataType = GetType(System.Double)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.DoubleNonNegative
                DataType = GetType(System.Double)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.DoublePositive
                DataType = GetType(System.Double)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.DoubleWithSpin
                DataType = GetType(System.Double)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.DoubleNonNegativeWithSpin
                DataType = GetType(System.Double)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.DoublePositiveWithSpin
                DataType = GetType(System.Double)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.Font
                DataType = GetType(System.String)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.Image
                DataType = GetType(System.Drawing.Bitmap)

            Case Infragistics.Win.UltraWinGrid.ColumnStyle.ImageWithShadow
                DataType = GetType(System.Drawing.Bitmap)

            Case Infragistics.Win.UltraWinGrid.ColumnStyle.Integer
                DataType = GetType(System.Int32)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.IntegerNonNegative
                DataType = GetType(System.Int32)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.IntegerPositive
                DataType = GetType(System.Int32)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.IntegerWithSpin
                DataType = GetType(System.Int32)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.IntegerNonNegativeWithSpin
                DataType = GetType(System.Int32)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.IntegerPositiveWithSpin
                DataType = GetType(System.Int32)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.Time
                DataType = GetType(System.DateTime)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.TimeWithSpin
                DataType = GetType(System.DateTime)
            Case Infragistics.Win.UltraWinGrid.ColumnStyle.TimeZone
                DataType = GetType(System.String)


            Case Infragistics.Win.UltraWinGrid.ColumnStyle.TrackBar
                DataType = GetType(System.Int32)
            Case Else
                DataType = GetType(System.String)
                FieldLen = 1028

        End Select
    End Sub


    Private Sub InitVariables()
        ' The Nothing check makes the method build the list only once, even if it is called again.
        If EnumItems Is Nothing Then
            On Error Resume Next
            Dim iCounter As Integer = 0
            Dim iLastElement As Integer = 0

            EnumItems = New colEnumItems

            ColumnTypeNames = [Enum].GetNames(GetType(Infragistics.Win.UltraWinGrid.ColumnStyle))

            iLastElement = ColumnTypeNames.Length
            Dim EnumItem As clsEnumItem
            For iCounter = 0 To iLastElement - 1
                EnumItem = New clsEnumItem
                With EnumItem
                    .Name = ColumnTypeNames(iCounter)
                    ' The position in the GetNames array is stored as the value and later applied
                    ' as the column style.
                    .Value = iCounter
                End With
                EnumItems.Add(EnumItem)
                EnumItem = Nothing
            Next

            With EnumItems
                EnumItem = New clsEnumItem
                ' Added after all enum names, so this item ends up last in the style combo and as
                ' the last table column.
                EnumItem.Name = ULTRA_DROPDOWN
                EnumItem.Value = 0
                .Add(EnumItem)
            End With
        End If
    End Sub

    Private Sub cboButtonWhenToDisplay_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboButtonWhenToDisplay.SelectedIndexChanged
        ' The selected index is converted directly to a ButtonDisplayStyle, relying on the combo
        ' items being in GetNames order. The Try block drops any exception, including from the
        ' early call before the grid has bands.
        Dim selectedButtonStyle As Infragistics.Win.UltraWinGrid.ButtonDisplayStyle = CType(Me.cboButtonWhenToDisplay.SelectedIndex, Infragistics.Win.UltraWinGrid.ButtonDisplayStyle)
        Try
            Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn
            For Each column In Me.UltraGrid1.DisplayLayout.Bands(0).Columns
                column.ButtonDisplayStyle = selectedButtonStyle
            Next column
        Catch
        End Try

    End Sub

    Private Sub cboColumnStyle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboColumnStyle.SelectedIndexChanged
        With UltraGrid1
            ' The combo text is used as the column key. ScrollColIntoView brings that column into
            ' view, and the active cell moves only when a row is active.
            .ActiveColScrollRegion.ScrollColIntoView(.DisplayLayout.Bands(0).Columns(cboColumnStyle.Text), True)
            If Not .ActiveRow Is Nothing Then
                .ActiveCell = .ActiveRow.Cells(cboColumnStyle.Text)
            End If
            ' Known names get a specific resource description; any other style name gets the
            ' generic frmColumnStyles_Description text.
            Select Case cboColumnStyle.Text
                Case "Default" : lblDescription.Text = My.Resources.frmColumnStyles_DefaultDescription
                Case "Edit" : lblDescription.Text = My.Resources.frmColumnStyles_EditDescription
                Case "EditButton" : lblDescription.Text = My.Resources.frmColumnStyles_EditButtonDescription
                Case "CheckBox" : lblDescription.Text = My.Resources.frmColumnStyles_CheckBoxDescription
                Case "TriStateCheckBox" : lblDescription.Text = My.Resources.frmColumnStyles_TriStateDescription
                Case "DropDown" : lblDescription.Text = My.Resources.frmColumnStyles_DropDownDescription
                Case "DropDownList" : lblDescription.Text = My.Resources.frmColumnStyles_DropDownListDescription
                Case "DropDownValidate" : lblDescription.Text = My.Resources.frmColumnStyles_DropDownValidateDescription
                Case "Button" : lblDescription.Text = My.Resources.frmColumnStyles_ButtonDescription
                Case "DropDownCalendar" : lblDescription.Text = My.Resources.frmColumnStyles_DropDownCalendarDescription
                Case ULTRA_DROPDOWN : lblDescription.Text = My.Resources.frmColumnStyles_UltraDropDownDescription
                Case Else : lblDescription.Text = My.Resources.frmColumnStyles_Description
            End Select
            .Focus()
        End With
    End Sub

    ''' <summary>
    ''' Switches the same four columns that InitializeLayout sets to None between Append and None,
    ''' so the check box and the initial layout stay in agreement.
    ''' </summary>
    Private Sub chkAutoEdit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoEdit.CheckedChanged
        With UltraGrid1.DisplayLayout.Bands(0)
            If chkAutoEdit.Checked Then
                .Columns("DropDownValidate").AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
                .Columns("DropDown").AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
                .Columns("Edit").AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
                .Columns(ULTRA_DROPDOWN).AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
            Else
                .Columns("DropDownValidate").AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
                .Columns("DropDown").AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
                .Columns("Edit").AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
                .Columns(ULTRA_DROPDOWN).AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
            End If
        End With
    End Sub
#Region "Implementation of ISamplesBase"
    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The owner is set only when one is passed. Setting CancelButton to btnTitle means the Escape
    ''' key triggers that button.
    ''' </summary>
    Public Sub ShowMe(ByVal owner As System.Windows.Forms.Form) Implements ISamplesBase.ShowMe
        If Not (owner Is Nothing) Then
            Me.Owner = owner
        End If
        Me.Show()
        Me.CancelButton = Me.btnTitle
        Me.MaximizeBox = True
    End Sub

    ''' <summary>
    ''' Returns whatever description the style combo handler last put in the label.
    ''' </summary>
    ReadOnly Property Description() As String
        Get
            Description = Me.lblDescription.Text
        End Get
    End Property

    ''' <summary>
    ''' The button text is copied from the form caption in LoadScreenPrompts, so this returns the
    ''' form's title.
    ''' </summary>
    ReadOnly Property SampleName() As String
        Get
            SampleName = Me.btnTitle.Text
        End Get
    End Property
    ReadOnly Property PreviewPicture() As System.Drawing.Image
        Get
            ' Loads a new Image from disk on every read, so a missing preview file raises an
            ' exception from FromFile.
            PreviewPicture = System.Drawing.Image.FromFile(clsSamplesPath.GraphicsPath & "\Previews\columnstyles.png")
        End Get
    End Property
    ReadOnly Property SampleType() As Constants_SampleType
        Get
            SampleType = Constants_SampleType.SampleType_Feature
        End Get
    End Property
#End Region

    Private Sub UltraGrid1_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.ClickCellButton

    End Sub

    Private Sub UltraGrid1_BeforeCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeCellUpdateEventArgs) Handles UltraGrid1.BeforeCellUpdate
    End Sub

    Private Sub UltraGrid1_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles UltraGrid1.CellChange
    End Sub

    ''' <summary>
    ''' The label text set here is normally replaced when InitializeLayout selects the first style
    ''' and the combo handler writes a style description.
    ''' </summary>
    Private Sub LoadScreenPrompts()
        Me.lblDescription.Text = My.Resources.frmColumnStyles_DescriptionLabel
        Me.btnTitle.Text = MyBase.Text
    End Sub

    ''' <summary>
    ''' When auto-fit is turned on, SetLength(0) empties the stream before the layout is saved, so
    ''' no bytes from an earlier save are left behind. When it is turned off, Position is set back
    ''' to 0 so that Load reads the saved layout from the start, not from the end of the stream.
    ''' </summary>
    Private Sub chkAutoFillToColumn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoFillToColumn.CheckedChanged
        If (Me.chkAutoFillToColumn.Checked = True) Then
            oldLayoutStream.SetLength(0)
            UltraGrid1.DisplayLayout.Save(oldLayoutStream)
            UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Else
            oldLayoutStream.Position = 0
            UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
            UltraGrid1.DisplayLayout.Load(oldLayoutStream)
        End If
    End Sub

    Private Sub frmColumnStyles_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Only user-initiated closes are cancelled; any other CloseReason returns early and lets
        ' the form close. Arguments that are not FormClosingEventArgs are treated like a user
        ' close.
        If TypeOf e Is FormClosingEventArgs AndAlso CType(e, FormClosingEventArgs).CloseReason <> CloseReason.UserClosing Then Return
        ' Cancelling and hiding keeps the form and its grid alive, so a later ShowMe shows the
        ' same instance.
        e.Cancel = True
        Me.Visible = False
    End Sub

End Class
End Namespace
