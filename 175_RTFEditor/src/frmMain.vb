' Builds an MDI parent whose toolbars manager docks a main menu bar at the top, with a File popup
' holding a Recent Files list tool, and opens one rich-text document and one white board as MDI
' children once the form loads.
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' The editor's MDI parent: its menu bar holds the most recently used files list that a document
''' or a white board adds to when it is saved. A document and a white board are opened when the
''' form loads.
''' </summary>
Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend MainUltraToolbarsManager As UltraToolbarsManager
    Friend _frmMain_Toolbars_Dock_Area_Top As UltraToolbarsDockArea

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim menuBar As New UltraToolbar("Menu Bar")
        Dim fileMenu As New PopupMenuTool("File")
        Dim mruList As New ListTool("MRUList")
        Me.MainUltraToolbarsManager = New UltraToolbarsManager(Me.components)
        Me._frmMain_Toolbars_Dock_Area_Top = New UltraToolbarsDockArea()
        CType(Me.MainUltraToolbarsManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.MainUltraToolbarsManager.DockWithinContainer = Me
        Me.MainUltraToolbarsManager.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        menuBar.DockedColumn = 0
        menuBar.DockedRow = 0
        menuBar.IsMainMenuBar = True
        menuBar.Text = "Menu Bar"
        menuBar.NonInheritedTools.AddRange(New ToolBase() {New PopupMenuTool("File")})
        Me.MainUltraToolbarsManager.Toolbars.AddRange(New UltraToolbar() {menuBar})
        fileMenu.SharedPropsInternal.Caption = "&File"
        fileMenu.Tools.AddRange(New ToolBase() {New ListTool("MRUList")})
        mruList.SharedPropsInternal.Caption = "Recent Files"
        Me.MainUltraToolbarsManager.Tools.AddRange(New ToolBase() {fileMenu, mruList})
        Me._frmMain_Toolbars_Dock_Area_Top.DockedPosition = DockedPosition.Top
        Me._frmMain_Toolbars_Dock_Area_Top.Dock = DockStyle.Top
        Me._frmMain_Toolbars_Dock_Area_Top.Name = "_frmMain_Toolbars_Dock_Area_Top"
        Me._frmMain_Toolbars_Dock_Area_Top.ToolbarsManager = Me.MainUltraToolbarsManager
        Me.ClientSize = New System.Drawing.Size(900, 650)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Top)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.Text = "RTF Editor"
        CType(Me.MainUltraToolbarsManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Runs after the constructor has set IsMdiContainer, which each child's MdiParent assignment
    ''' needs.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim document As New frmRTFDocument()
        document.MdiParent = Me
        document.Text = "Document1"
        document.Show()
        Dim whiteBoard As New frmWhiteBoard()
        whiteBoard.MdiParent = Me
        whiteBoard.Text = "WhiteBoard1"
        whiteBoard.Show()
    End Sub

End Class
