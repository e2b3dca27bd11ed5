Imports Infragistics.Win.Misc

Public Class frmMain
    '//----------------------------------------------------------------------------------------
    '// Member Variables
    '//----------------------------------------------------------------------------------------
    Private stockWatcher As StockWatcher = Nothing

    '//--------------------------------------------------------------------------------------//
    '// Frame Class for Demo UI                                                              //
    '// Build the UI Layer for the Stock Watcher Tutorial, Launch the Activity that does     //
    '// all of the real work.                                                                //
    '//--------------------------------------------------------------------------------------//

    '//----------------------------------------------------------------------------------------
    '// Constructor
    '//----------------------------------------------------------------------------------------
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim styleLibrary As GetStyleLibrary = New GetStyleLibrary
        AppStyling.StyleManager.Load(styleLibrary.GetIsl())
        ' Selecting the text lets typing replace any preset symbol at once.
        Me.txtSymbol.SelectAll()
    End Sub

    '//----------------------------------------------------------------------------------------
    '// Properties
    '//----------------------------------------------------------------------------------------
    Public ReadOnly Property Components() As Object
        Get
            Return Me._components
        End Get
    End Property

    '//----------------------------------------------------------------------------------------
    '// Event Handlers
    '//----------------------------------------------------------------------------------------
    ' Disable the start button if no text is present in txtSymbol box
    Private Sub txtSymbol_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSymbol.TextChanged
        Dim txtBox As TextBox = DirectCast(sender, TextBox)
        ' An empty symbol leaves nothing to watch, so starting is blocked.
        Me.cmdStartStop.Enabled = (txtBox.Text.Length > 0)
    End Sub

    ' User has hit the Start/Stop button
    Private Sub cmdStartStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStartStop.Click

        ' Only the stop branch clears this, so both start paths share the UI update below.
        Dim starting As Boolean = True
        ' No watcher means a first start or a start after StopMe, so a new watcher is built from
        ' the current symbol text.
        If stockWatcher Is Nothing Then
            ' Starting up for the first time, create a new instance of StockWatcher
            Dim symbol As String = Me.txtSymbol.Text
            ' The interval, popup corner and popup setting are fixed here, not taken from the UI.
            Dim minutes As Integer = 1
            Dim showPopups As Boolean = True
            stockWatcher = New StockWatcher(symbol, minutes, Me, ScreenPosition.BottomRight, showPopups)

            ' Display the first dataset when we start this time
            stockWatcher.Start()
        ElseIf Me.cmdStartStop.Text = My.Resources.StartString Then
            ' Restarting
            stockWatcher.Start()
        Else
            ' Shut it down now, we don't want more data!
            starting = False
            ' StopMe drops the watcher, so the next click builds a new one.
            Me.StopMe()
        End If

        ' Set Button Display to accurately reflect status of Stock Watcher
        Me.cmdStartStop.Text = CStr(IIf(starting, My.Resources.StopString, My.Resources.StartString))
        ' The symbol box is locked while running so its text always names the watched symbol.
        Me.txtSymbol.Enabled = Not starting
        ' Disable the start button if no text is present in txtSymbol box
        Me.cmdStartStop.Enabled = (Me.txtSymbol.Text.Length > 0)
        ' Minimize if we are starting, show if we're stopping
        Me.WindowState = CType(IIf(starting, FormWindowState.Minimized, FormWindowState.Normal), FormWindowState)

    End Sub

    '//----------------------------------------------------------------------------------------
    '// Utility Methods
    '//----------------------------------------------------------------------------------------

    ' This method:
    ' 1. Verifies that the StockWatcher instance is stopped
    ' 2. Resets the UI to a Stock State
    Public Sub StopMe()

        Me.cmdStartStop.Text = My.Resources.StartString
        ' The null check makes repeated calls, or calls before any start, harmless.
        If Not stockWatcher Is Nothing Then
            stockWatcher.StopMe()
            stockWatcher = Nothing
        End If

    End Sub

End Class
