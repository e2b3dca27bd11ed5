' Shows a table of ten generated rows in dataGridView1 through fourteen Infragistics editor
' columns, one for each table column. The Load handler runs in a fixed order: it loads the style
' library, resets the option controls, fills the shared dt field and binds it, then adds the
' columns by hand. Each option control's change handler loops over every grid column and sets one
' style or appearance value on it. A setting therefore reaches all columns at once, and a later
' change simply overwrites it.
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.UltraDataGridView
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Shared
Imports System.ComponentModel

''' <summary>
''' Summary description for Form1.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Stays Nothing until InitializeData runs in the Load handler, so it must be filled before it
    ''' is assigned as the grid's DataSource.
    ''' </summary>
    Private dt As DataTable = Nothing

    ''' <summary>
    ''' The main entry point for the application.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Runs the project's default Form1 instance on the STA thread that Windows Forms requires.
        Application.Run(My.Forms.Form1)
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loads the style library from the provider before any control is configured, so later
        ' settings are applied on top of the loaded styles.
        Dim provider As New GetStyleLibrary()
        StyleManager.Load(provider.GetIsl())

        ' Change events raised while the combos and pickers are set here run before
        ' GenerateEditorColumns, so those settings do not reach the columns added at the end of
        ' Load.
        InitializeUI()
        InitializeData()

        ' This must come before DataSource is set. Otherwise binding would create default columns
        ' for the fourteen table columns next to the editor columns added below.
        Me.dataGridView1.AutoGenerateColumns = False
        Me.dataGridView1.DataSource = Me.dt

        ' Each added column finds its data by DataPropertyName, which matches a dt column name
        ' exactly.
        GenerateEditorColumns()
    End Sub

    Private Sub cboButtonStyle_ValueChanged(sender As Object, e As EventArgs) Handles cboButtonStyle.ValueChanged
        Dim cbo As UltraComboEditor = DirectCast(sender, UltraComboEditor)
        ' The combo's items are boxed enum values added by FillComboFromEnum, so Value casts
        ' straight back to the enum.
        Dim value As UIElementButtonStyle = DirectCast(cbo.Value, UIElementButtonStyle)

        ' The loop treats every grid column as UltraColumnBase and applies the chosen button style
        ' to each one.
        For Each col As UltraColumnBase In dataGridView1.Columns
            col.ButtonStyle = value
        Next
    End Sub

    Private Sub chkFlatMode_CheckedChanged(sender As Object, e As EventArgs) Handles chkFlatMode.CheckedChanged
        Dim chk As UltraCheckEditor = DirectCast(sender, UltraCheckEditor)

        For Each col As UltraColumnBase In dataGridView1.Columns
            col.FlatMode = chk.Checked
        Next
    End Sub

    ''' <summary>
    ''' Applies theme support to all columns and, while it is on, disables the button style and flat
    ''' mode controls; values already set on the columns stay as they are.
    ''' </summary>
    Private Sub chkThemes_CheckedChanged(sender As Object, e As EventArgs) Handles chkThemes.CheckedChanged
        Dim chk As UltraCheckEditor = DirectCast(sender, UltraCheckEditor)

        For Each col As UltraColumnBase In dataGridView1.Columns
            col.SupportsThemes = chk.Checked
        Next

        Me.cboButtonStyle.Enabled = Not chk.Checked
        Me.chkFlatMode.Enabled = Not chk.Checked
    End Sub

    Private Sub ucpBackColor_ColorChanged(sender As System.Object, e As System.EventArgs) Handles ucpBackColor.ColorChanged
        Dim ucp As UltraColorPicker = DirectCast(sender, UltraColorPicker)

        For Each col As UltraColumnBase In dataGridView1.Columns
            col.CellAppearance.BackColor = ucp.Color
        Next
    End Sub

    Private Sub ucpForeColor_ColorChanged(sender As System.Object, e As System.EventArgs) Handles ucpForeColor.ColorChanged
        Dim ucp As UltraColorPicker = DirectCast(sender, UltraColorPicker)

        For Each col As UltraColumnBase In dataGridView1.Columns
            col.CellAppearance.ForeColor = ucp.Color
        Next
    End Sub

    ''' <summary>
    ''' BackColor2 is the second color of a gradient, so its visible result depends on the gradient
    ''' style chosen in cboGradientStyle.
    ''' </summary>
    Private Sub ucpBackColor2_ColorChanged(sender As System.Object, e As System.EventArgs) Handles ucpBackColor2.ColorChanged
        Dim ucp As UltraColorPicker = DirectCast(sender, UltraColorPicker)

        For Each col As UltraColumnBase In dataGridView1.Columns
            col.CellAppearance.BackColor2 = ucp.Color
        Next
    End Sub

    ''' <summary>
    ''' The gradient style and the hatch style below are both written to the same CellAppearance
    ''' that the color pickers change.
    ''' </summary>
    Private Sub cboGradientStyle_ValueChanged(sender As Object, e As EventArgs) Handles cboGradientStyle.ValueChanged
        Dim cbo As UltraComboEditor = DirectCast(sender, UltraComboEditor)
        Dim value As GradientStyle = DirectCast(cbo.Value, GradientStyle)

        For Each col As UltraColumnBase In dataGridView1.Columns
            col.CellAppearance.BackGradientStyle = value
        Next
    End Sub

    Private Sub cboHatchStyle_ValueChanged(sender As Object, e As EventArgs) Handles cboHatchStyle.ValueChanged
        Dim cbo As UltraComboEditor = DirectCast(sender, UltraComboEditor)
        Dim value As BackHatchStyle = DirectCast(cbo.Value, BackHatchStyle)

        For Each col As UltraColumnBase In dataGridView1.Columns
            col.CellAppearance.BackHatchStyle = value
        Next
    End Sub

    ''' <summary>
    ''' The runtime type of enumValue picks which enum's members are listed, and the same value
    ''' becomes the selection. For example, UIElementButtonStyle.Default lists every
    ''' UIElementButtonStyle member and selects Default. With setDefaultValue False, Value is left
    ''' unchanged.
    ''' </summary>
    Public Shared Sub FillComboFromEnum(combo As UltraComboEditor,
                                        enumValue As [Enum],
                                        Optional setDefaultValue As Boolean = True)

        ' Clearing first keeps a repeated call from listing each member twice.
        combo.Items.Clear()

        For Each value As Object In [Enum].GetValues(enumValue.[GetType]())
            combo.Items.Add(value)
        Next

        If setDefaultValue Then
            combo.Value = enumValue
        End If
    End Sub

    Private Sub InitializeUI()
        FillComboFromEnum(Me.cboButtonStyle, UIElementButtonStyle.Default)
        FillComboFromEnum(Me.cboGradientStyle, GradientStyle.None)
        FillComboFromEnum(Me.cboHatchStyle, BackHatchStyle.None)

        ' Color.Empty is the no-color value, so a cleared picker leaves the column appearance with
        ' no explicit color.
        ucpBackColor.DefaultColor = Color.Empty
        ucpBackColor2.DefaultColor = Color.Empty
        ucpForeColor.DefaultColor = Color.Empty
        ucpBackColor.Color = Color.Empty
        ucpBackColor2.Color = Color.Empty
        ucpForeColor.Color = Color.Empty
    End Sub

    Private Sub InitializeData()
        ' A new table replaces any earlier one, so calling this again discards the old rows.
        dt = New DataTable()
        
        dt.Columns.Add("UltraTextEditorColumn", GetType(System.String))
        dt.Columns.Add("UltraCheckEditorColumn", GetType(System.Boolean))
        dt.Columns.Add("UltraComboEditorColumn", GetType(System.Int32))
        dt.Columns.Add("UltraImageRendererColumn", GetType(System.Drawing.Image))
        dt.Columns.Add("UltraFontNameEditorColumn", GetType(String))
        dt.Columns.Add("UltraTimeZoneEditorColumn", GetType(String))
        dt.Columns.Add("UltraColorPickerColumn", GetType(Color))
        dt.Columns.Add("UltraMaskEditorColumn", GetType(Decimal))
        dt.Columns.Add("UltraCalculatorEditorColumn", GetType(Decimal))
        dt.Columns.Add("UltraOptionSetEditorColumn", GetType(Int32))
        dt.Columns.Add("UltraProgressBarEditorColumn", GetType(Int32))
        dt.Columns.Add("UltraDateTimeEditorColumn", GetType(Date))
        dt.Columns.Add("UltraGridComboColumn", GetType(Int32))
        dt.Columns.Add("UltraCalendarComboColumn", GetType(Date))

        ' The range 0 To 9 is inclusive, giving ten rows.
        For i As Integer = 0 To 9
            Dim row As DataRow = dt.NewRow()

            ' For i = 3 the text is the Row resource string, a space, then "3".
            row("UltraTextEditorColumn") = My.Resources.Row & " " & i.ToString()
            row("UltraCheckEditorColumn") = DummyDataCreator.RandomBool()
            row("UltraComboEditorColumn") = DummyDataCreator.RandomInt(0, 5)
            ' Each row gets an image built from its own index text, which the image renderer
            ' column displays.
            row("UltraImageRendererColumn") = DummyDataCreator.GetTextBitmap(i.ToString())
            ' The font name and time zone cells hold the same fixed strings in every row.
            row("UltraFontNameEditorColumn") = "Tahoma"
            row("UltraTimeZoneEditorColumn") = "(GMT-05:00) Eastern Time (US & Canada)"
            row("UltraColorPickerColumn") = DummyDataCreator.RandomColor()
            row("UltraMaskEditorColumn") = DummyDataCreator.RandomDecimal()
            row("UltraCalculatorEditorColumn") = DummyDataCreator.RandomDecimal()
            row("UltraOptionSetEditorColumn") = DummyDataCreator.RandomInt(0, 2)
            row("UltraProgressBarEditorColumn") = DummyDataCreator.RandomInt(0, 100)
            row("UltraDateTimeEditorColumn") = DummyDataCreator.RandomDate()
            row("UltraGridComboColumn") = DummyDataCreator.RandomInt(0, 5)
            row("UltraCalendarComboColumn") = DummyDataCreator.RandomDate()
            dt.Rows.Add(row)
        Next
        ' Marks the generated rows as Unchanged, so the binding starts with no pending edits.
        dt.AcceptChanges()
    End Sub


    ''' <summary>
    ''' Adds the columns in display order. Each DataPropertyName must match a dt column name, or
    ''' that column shows no data. The editor types and settings match the table column types: Int32
    ''' keys for the lists, Decimal for the mask and calculator, and Date for the date pickers.
    ''' </summary>
    Private Sub GenerateEditorColumns()
        ' UltraText Editor Columns 
        Dim ut As New UltraTextEditorColumn()
        ut.DataPropertyName = "UltraTextEditorColumn"
        ut.Name = "UltraTextEditorColumn"
        dataGridView1.Columns.Add(ut)

        'UltraCheckEditorColumn
        Dim ucheck As UltraCheckEditorColumn = New UltraCheckEditorColumn()
        ucheck.DataPropertyName = "UltraCheckEditorColumn"
        ucheck.Name = "UltraCheckEditorColumn"
        dataGridView1.Columns.Add(ucheck)

        ' UltraCombo Editor
        Dim ucb As UltraComboEditorColumn = New UltraComboEditorColumn()
        ucb.DataPropertyName = "UltraComboEditorColumn"
        ucb.Name = "UltraComboEditorColumn"
        ' The value list maps stored Int32 keys 0 to 5 to the letters A to F, so a cell holding 4
        ' shows "E".
        ucb.ValueList.ValueListItems.Add(0, "A")
        ucb.ValueList.ValueListItems.Add(1, "B")
        ucb.ValueList.ValueListItems.Add(2, "C")
        ucb.ValueList.ValueListItems.Add(3, "D")
        ucb.ValueList.ValueListItems.Add(4, "E")
        ucb.ValueList.ValueListItems.Add(5, "F")
        dataGridView1.Columns.Add(ucb)

        ' Image Renderer
        Dim uir As UltraImageRendererColumn = New UltraImageRendererColumn()
        uir.DataPropertyName = "UltraImageRendererColumn"
        uir.Name = "UltraImageRendererColumn"
        ' Centers each row's image both across and down the cell.
        uir.CellAppearance.ImageHAlign = HAlign.Center
        uir.CellAppearance.ImageVAlign = VAlign.Middle
        dataGridView1.Columns.Add(uir)

        ' UltraFontNameEditorColumn
        Dim unc As UltraFontNameEditorColumn = New UltraFontNameEditorColumn()
        unc.DataPropertyName = "UltraFontNameEditorColumn"
        unc.Name = "UltraFontNameEditorColumn"
        dataGridView1.Columns.Add(unc)

        ' UltraTimeZoneEditorColumn
        Dim utz As UltraTimeZoneEditorColumn = New UltraTimeZoneEditorColumn()
        utz.DataPropertyName = "UltraTimeZoneEditorColumn"
        utz.Name = "UltraTimeZoneEditorColumn"
        dataGridView1.Columns.Add(utz)

        ' UltraColorPickerColumn
        Dim ucpc As UltraColorPickerColumn = New UltraColorPickerColumn()
        ucpc.DataPropertyName = "UltraColorPickerColumn"
        ucpc.Name = "UltraColorPickerColumn"
        dataGridView1.Columns.Add(ucpc)

        ' UltraMaskEditorColumn
        Dim umec As UltraMaskEditorColumn = New UltraMaskEditorColumn()
        umec.DataPropertyName = "UltraMaskEditorColumn"
        umec.Name = "UltraMaskEditorColumn"
        ' Each n is a digit place in the mask, so input takes up to three whole digits and two
        ' decimals, such as 123.45.
        umec.MaskInput = "nnn.nn"
        dataGridView1.Columns.Add(umec)

        ' UltraCalculatorEditorColumn
        Dim uce = New UltraCalculatorEditorColumn()
        uce.DataPropertyName = "UltraCalculatorEditorColumn"
        uce.Name = "UltraCalculatorEditorColumn"
        dataGridView1.Columns.Add(uce)

        ' UltraOptionSetEditorColumn
        Dim uosec As UltraOptionSetEditorColumn = New UltraOptionSetEditorColumn()
        uosec.DataPropertyName = "UltraOptionSetEditorColumn"
        uosec.Name = "UltraOptionSetEditorColumn"
        ' Only keys 0, 1 and 2 have buttons, so a cell holding 1 selects the "B" option.
        uosec.ValueList.ValueListItems.Add(0, "A")
        uosec.ValueList.ValueListItems.Add(1, "B")
        uosec.ValueList.ValueListItems.Add(2, "C")
        dataGridView1.Columns.Add(uosec)

        ' UltraProgressBarEditorColumn
        Dim upbec As UltraProgressBarEditorColumn = New UltraProgressBarEditorColumn()
        upbec.DataPropertyName = "UltraProgressBarEditorColumn"
        upbec.Name = "UltraProgressBarEditorColumn"
        ' The stored Int32 is drawn against the range 0 to 100, so a value of 50 fills the bar
        ' halfway.
        upbec.Minimum = 0
        upbec.Maximum = 100
        dataGridView1.Columns.Add(upbec)

        ' UltraDateTimeEditorColumn
        Dim udtec = New UltraDateTimeEditorColumn()
        udtec.DataPropertyName = "UltraDateTimeEditorColumn"
        udtec.Name = "UltraDateTimeEditorColumn"
        dataGridView1.Columns.Add(udtec)

        Dim ugcc As UltraGridComboColumn = New UltraGridComboColumn()
        ugcc.DataPropertyName = "UltraGridComboColumn"
        ugcc.Name = "UltraGridComboColumn"
        ' This lookup table is separate from dt and feeds only the grid combo's dropdown list.
        Dim ugccdt As DataTable = New DataTable()
        ugccdt.Columns.Add("Value", GetType(System.Int32))
        ugccdt.Columns.Add("Text", GetType(System.String))
        ugccdt.Rows.Add(New Object() {0, "A"})
        ugccdt.Rows.Add(New Object() {1, "B"})
        ugccdt.Rows.Add(New Object() {2, "C"})
        ugccdt.Rows.Add(New Object() {3, "D"})
        ugccdt.Rows.Add(New Object() {4, "E"})
        ugccdt.Rows.Add(New Object() {5, "F"})
        ugccdt.AcceptChanges()
        ' ValueMember makes the cell store the Int32 key, while DisplayMember shows the matching
        ' Text, so a cell holding 2 displays "C".
        ugcc.DataSource = ugccdt
        ugcc.ValueMember = "Value"
        ugcc.DisplayMember = "Text"
        dataGridView1.Columns.Add(ugcc)

        ' Calendar Combo
        Dim ucc = New UltraCalendarComboColumn()
        ucc.DataPropertyName = "UltraCalendarComboColumn"
        ucc.Name = "UltraCalendarComboColumn"
        dataGridView1.Columns.Add(ucc)
    End Sub

End Class
