Imports Infragistics.Win.UltraWinToolbars

Public Class Form1

#Region "Private Variables"
    Private processesLoaded As Boolean = False
#End Region

    <STAThread()> _
    Public Shared Sub Main()
        ' Windows Forms needs the STAThread attribute above. Closing this form ends
        ' Application.Run and the program.
        Application.Run(New Form1)
    End Sub

    Public Sub New()
        Me.InitializeComponent()
    End Sub

#Region "Control Events"

#Region "Form Initialization/Unload"

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        'set the starting style library and also set the stylelibrary of the 
        'ultraToolbarsManager1 because it must have its own stylelibrary set if there is
        'a different UI Element style (e.g. the toolbars' BorderStyle -> Inset). You only
        'need to do this once if using the StyleManager.Load method.
        Dim style As New GetStyleLibrary
        Infragistics.Win.AppStyling.StyleManager.Load(style.GetIsl())

        Dim tool As FontListTool = CType(ultraToolbarsManager1.Toolbars("Format").Tools("Font"), FontListTool)
        If Not tool Is Nothing Then
            ' Seeds the Format toolbar with the form's current font, so later changes start from
            ' it.
            tool.Value = Me.Font.Name
        End If

        Dim sizeTool As ComboBoxTool = CType(ultraToolbarsManager1.Toolbars("Format").Tools("FontSize"), ComboBoxTool)
        If Not sizeTool Is Nothing Then
            sizeTool.Text = Me.Font.Size.ToString()
        End If
    End Sub

    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated
        Me.Refresh()

        'set the timer to execute once
        timer1.Interval = 500
        ' Runs on every activation. After the first load, later ticks find processesLoaded set and
        ' do nothing.
        timer1.Enabled = True

    End Sub

#End Region

#Region "Toobars Manager Event Handlers"
    Private Sub ultraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ultraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Bold", "Italic", "Strikethru", "Underline"
                ' set the font for the form using the new style. Remember that the fonts displayed
                ' in the font dropdown of the format toolbar are TrueType only. For this reason, it
                ' is safe to assume that any font selected will have each of these styles available
                ' and calling Font.WithStyle will not raise an exception.

                ' Loop through each of the StateButtonTools on the Format toolbar and use the Or
                ' operator to OR together each FontStyle. First initialize to FontStyle.Regular 
                ' or zero.
                Dim newFontStyle As FontStyle = FontStyle.Regular

                ' All four buttons are read, not just the one clicked, so the new style is the
                ' combination of every checked button. FontStyle.Regular is zero, which means no
                ' flags.
                If CType(ultraToolbarsManager1.Tools("Bold"), StateButtonTool).Checked Then
                    newFontStyle = newFontStyle Or FontStyle.Bold
                End If

                If CType(ultraToolbarsManager1.Tools("Italic"), StateButtonTool).Checked Then
                    newFontStyle = newFontStyle Or FontStyle.Italic
                End If

                If CType(ultraToolbarsManager1.Tools("Strikethru"), StateButtonTool).Checked Then
                    newFontStyle = newFontStyle Or FontStyle.Strikeout
                End If

                If CType(ultraToolbarsManager1.Tools("Underline"), StateButtonTool).Checked Then
                    newFontStyle = newFontStyle Or FontStyle.Underline
                End If

                Try
                    ' If the font can't take this style, the form keeps its previous font.
                    Me.Font = New Font(Me.Font, newFontStyle)
                Catch
                    ' ignore any exceptions, ie. the font doesn't support the FontStyle
                End Try
            Case "Selected Process Properties"
                Dim st As StateButtonTool = CType(e.Tool, StateButtonTool)
                ' These keys must match the DockableControlPane keys set in the designer. A pane
                ' that is closed when its button is unchecked can be reopened by checking it
                ' again.
                ultraDockManager1.ControlPanes.Item("property_grid").Closed = (Not st.Checked)
                Exit Select
            Case "Loaded Modules"
                Dim st As StateButtonTool = CType(e.Tool, StateButtonTool)
                ultraDockManager1.ControlPanes.Item("loaded_modules").Closed = (Not st.Checked)
                Exit Select
            Case "Active Threads"
                Dim st As StateButtonTool = CType(e.Tool, StateButtonTool)
                ultraDockManager1.ControlPanes.Item("active_threads").Closed = (Not st.Checked)
                Exit Select
            Case "Close"
                Me.Close()
        End Select
    End Sub

    Private Sub ultraToolbarsManager1_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles ultraToolbarsManager1.ToolValueChanged
        Select Case e.Tool.Key
            Case "Font"

                'this tool is an in-place editable dropdown
                Dim tool As FontListTool = CType(e.Tool, FontListTool)

                If Not tool Is Nothing Then
                    'Change the Font on this form
                    Try
                        ' A typed name that can't be made into a font is ignored, and the current
                        ' font is kept.
                        Me.Font = New Font(tool.Text, Me.Font.Size, Me.Font.Style)
                    Catch
                        ' ignore any exceptions, ie. the font doesn't exist
                    End Try
                End If
            Case "FontSize"

                'this tool is an in-place editable dropdown
                Dim tool As ComboBoxTool = CType(ultraToolbarsManager1.Tools("FontSize"), ComboBoxTool)

                'Change the font size of this form
                Try
                    ' Text that is not a number, or a size Font rejects, leaves the form's font
                    ' unchanged.
                    Me.Font = New Font(Me.Font.Name, CSng(tool.Text), Me.Font.Style)
                Catch
                    ' ignore any exceptions, ie. the font size couldn't be parsed to single
                End Try
        End Select

    End Sub

#End Region

#Region "Application Specific Control Events"

    Private Sub lvProcesses_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lvProcesses.SelectedIndexChanged
        ' SelectedIndexChanged also fires when the old item is deselected. With no selection, the
        ' panes keep their previous contents.
        If lvProcesses.SelectedItems.Count >= 1 Then
            'remove previous items from the list views
            lvModules.Items.Clear()
            lvThreads.Items.Clear()

            'try to load the process details
            Try
                'get the process ID stored in the tag property
                Dim processid As Integer = Convert.ToInt32(lvProcesses.SelectedItems(0).Tag)

                ' create the process object based on the PID
                Dim p As Process = Process.GetProcessById(processid)

                'Add all the modules and threads to their list views
                Dim m As ProcessModule
                ' Reading Modules can throw for processes this one may not inspect. The Catch then
                ' clears the grid, but rows already added to either list stay.
                For Each m In p.Modules
                    Dim newModule As ListViewItem = lvModules.Items.Add(m.ModuleName)
                    newModule.SubItems.Add(m.FileName)

                    'add the module object to the tag property
                    newModule.Tag = m
                Next

                Dim t As ProcessThread
                ' Priority and state are read once here and are not refreshed while the process
                ' stays selected.
                For Each t In p.Threads
                    Dim newThread As ListViewItem = lvThreads.Items.Add(t.Id.ToString())
                    newThread.SubItems.Add(t.PriorityLevel.ToString())
                    newThread.SubItems.Add(t.ThreadState.ToString())
                    newThread.Tag = t
                Next

                'use the specific process to set the property grid
                Me.propertyGrid1.SelectedObject = p

                'Use the process name in the dock panel title bar
                ultraDockManager1.ControlPanes("property_grid").Text = String.Format(My.Resources.ProcessX, p.ProcessName)
            Catch
                'Error loading process, clear the property grid
                Me.propertyGrid1.SelectedObject = Nothing

                'Use the process name in the dock panel title bar
                ultraDockManager1.ControlPanes("property_grid").Text = String.Format(My.Resources.ProcessXUnavailable, lvProcesses.SelectedItems(0).Text)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Because the designer sets the timer's SynchronizingObject to this form, Elapsed runs on the
    ''' UI thread, so the list views and status bar can be updated here directly.
    ''' </summary>
    Private Sub timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles timer1.Elapsed
        If Not processesLoaded Then
            Try
                ' display a status message
                ultraStatusBar1.Panels.Item(0).Text = My.Resources.LoadingProcesses

                ' Wait until processes have been loaded
                Cursor.Current = Cursors.WaitCursor

                'load the processes from the system
                Dim currentProcess As Process
                Dim processItem As ListViewItem

                For Each currentProcess In Process.GetProcesses()
                    ' The Tag holds only the process ID. The Process object is fetched again on
                    ' selection, so a process that has since exited shows as unavailable.
                    processItem = lvProcesses.Items.Add(currentProcess.ProcessName)

                    ' might be unable to enumerate modules, threads, or other process details

                    processItem.SubItems.Add(IIf(currentProcess.Responding, My.Resources.Running, My.Resources.NotResponding))

                    ' save off the Process ID to retrieve the Process at a later time
                    processItem.Tag = currentProcess.Id
                Next

                ' Select the first item
                If lvProcesses.Items.Count > 0 Then
                    ' lvProcesses sorts ascending, so item 0 is the alphabetically first name, not
                    ' the first process returned. Selecting it raises SelectedIndexChanged, which
                    ' fills the module and thread panes at once.
                    lvProcesses.Items(0).Selected = True
                End If

                ' clean up and set the cursor to the normal state (i.e. an arrow)
                ultraStatusBar1.Panels.Item(0).Text = My.Resources.Ready
                Cursor.Current = Cursors.Arrow
            Finally
                ' The flag is set and the timer stopped in Finally, so the process list is loaded
                ' at most once, even if an exception escapes the loop.
                processesLoaded = True
                timer1.Enabled = False
            End Try
        End If
    End Sub

#End Region

#End Region

#Region "Converted Appliction Specific Event Handlers"

    Private Sub lvModules_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvModules.SelectedIndexChanged
        If lvModules.SelectedItems.Count >= 1 Then
            ' Module selection repoints the property grid only while this Options toggle is
            ' checked. Otherwise the grid keeps showing the process.
            If CType(ultraToolbarsManager1.Tools("Show Module Properties"), StateButtonTool).Checked Then

                ' The Tag holds the ProcessModule stored when the list was filled.
                Dim pm As ProcessModule = CType(lvModules.SelectedItems(0).Tag, ProcessModule)

                If Not pm Is Nothing Then
                    Me.propertyGrid1.SelectedObject = pm

                    ultraDockManager1.ControlPanes("property_grid").Text = My.Resources.ModuleText & pm.FileName
                End If
            End If
        End If
    End Sub

    Private Sub lvThreads_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvThreads.SelectedIndexChanged
        If lvThreads.SelectedItems.Count >= 1 Then
            ' Same rule as for modules: the grid only switches to the thread while the toggle is
            ' checked.
            If CType(ultraToolbarsManager1.Tools("Show Thread Properties"), StateButtonTool).Checked Then

                Dim pt As ProcessThread = CType(lvThreads.SelectedItems(0).Tag, ProcessThread)

                If Not pt Is Nothing Then
                    Me.propertyGrid1.SelectedObject = pt

                    ultraDockManager1.ControlPanes("property_grid").Text = My.Resources.Thread & pt.Id.ToString()
                End If
            End If
        End If
    End Sub


#End Region
End Class
