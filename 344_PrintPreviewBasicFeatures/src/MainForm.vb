' Sets up an MDI container with a File menu and opens one maximized calendar child when the form
' loads. Both menu commands go through ActiveDocument, which asks the active child for its
' PrintDocument through ISupportPrint. Preview and Print do nothing when no child is active or
' when the active child doesn't implement that interface.
Imports System.Drawing.Printing
Imports Infragistics.Win.Printing

''' <summary>
''' The MDI parent that ISupportPrint is written for (written for the part): opens the calendar
''' child with its data and previews or prints the active child's document.
''' </summary>
Public Class MainForm
    Inherits Form

    Public Sub New()
        Me.Text = "Print Preview Basic Features"
        Me.IsMdiContainer = True
        Me.ClientSize = New Size(920, 650)
        Dim menu As New MenuStrip()
        Dim file As New ToolStripMenuItem("&File")
        file.DropDownItems.Add("Print Pre&view", Nothing, AddressOf Me.PrintPreview)
        file.DropDownItems.Add("&Print", Nothing, AddressOf Me.Print)
        menu.Items.Add(file)
        Me.Controls.Add(menu)
        Me.MainMenuStrip = menu
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Dim child As New CalendarMdiChild(True)
        ' MdiParent is set before Show so the child opens inside this container rather than as a
        ' top-level window.
        child.MdiParent = Me
        child.WindowState = FormWindowState.Maximized
        child.Show()
    End Sub

    Private Function ActiveDocument() As PrintDocument
        Dim child As ISupportPrint = TryCast(Me.ActiveMdiChild, ISupportPrint)
        Return If(child Is Nothing, Nothing, child.PrintDocument)
    End Function

    Private Sub PrintPreview(ByVal sender As Object, ByVal e As EventArgs)
        If Me.ActiveDocument() Is Nothing Then Return
        Using dialog As New UltraPrintPreviewDialog()
            dialog.Document = Me.ActiveDocument()
            dialog.ShowDialog(Me)
        End Using
    End Sub

    Private Sub Print(ByVal sender As Object, ByVal e As EventArgs)
        If Me.ActiveDocument() Is Nothing Then Return
        ' A missing or invalid printer surfaces as InvalidPrinterException and is reported in a
        ' message box; other exceptions are not caught here.
        Try
            Me.ActiveDocument().Print()
        Catch ex As InvalidPrinterException
            MessageBox.Show(Me, ex.Message, Me.Text)
        End Try
    End Sub

End Class
