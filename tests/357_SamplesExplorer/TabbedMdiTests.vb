Imports System.Linq
Imports System.Collections.Generic
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports SamplesExplorer
Imports Xunit

' The explorer's tabbed MDI: samples opened one after another at any width, and a closed sample reopened in front.
Public Class TabbedMdiTests

    <Fact>
    Public Sub OpeningSamplesWhoseTabsJustFitTheStripKeepsTheExplorerResponsive()
        Dim explorer As frmMain = NewExplorer()
        Try
            For Each key As String In {"SiblingBandOrder", "ViewStyles", "ColumnChooser", "Layouts"}
                OpenSample(Of Form)(explorer, key, New List(Of String))
            Next
            Dim form As frmCheckboxInHeaders = OpenSample(Of frmCheckboxInHeaders)(explorer, "CheckboxInHeaders", New List(Of String))
            Dim home As Form = explorer.MdiChildren.OfType(Of frmHome)().Single()
            ' Somewhere in these widths the tabs' widths just fit the strip while their gaps don't.
            For width As Integer = 700 To 1300
                explorer.Width = width
                home.Activate()
                form.Activate()
                Assert.Same(form, explorer.ActiveMdiChild)
            Next
        Finally
            explorer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ASampleReopenedAfterItsTabClosedComesToTheFront()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmDataErrorInfo = OpenSample(Of frmDataErrorInfo)(explorer, "DataErrorInfo", New List(Of String))
            form.Close()
            OpenSample(Of frmSort)(explorer, "Sort", New List(Of String))
            Assert.Same(form, OpenSample(Of frmDataErrorInfo)(explorer, "DataErrorInfo", New List(Of String)))
            Assert.Same(form, explorer.ActiveMdiChild)
            ' The window the user sees on top among the client's windows is the reopened form's.
            Assert.Equal(XFrameOf(form.Handle), TopmostSibling(XFrameOf(form.Handle), explorer.MdiChildren.Select(Function(f) XFrameOf(f.Handle))))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    <DllImport("libX11")>
    Private Shared Function XOpenDisplay(ByVal name As IntPtr) As IntPtr
    End Function

    <DllImport("libX11")>
    Private Shared Function XCloseDisplay(ByVal display As IntPtr) As Integer
    End Function

    <DllImport("libX11")>
    Private Shared Function XFree(ByVal data As IntPtr) As Integer
    End Function

    <DllImport("libX11")>
    Private Shared Function XQueryTree(ByVal display As IntPtr, ByVal window As IntPtr, ByRef root As IntPtr, ByRef parent As IntPtr, ByRef children As IntPtr, ByRef count As Integer) As Integer
    End Function

    ''' <summary>The X window's parent and its children bottom to top.</summary>
    Private Shared Function QueryTree(ByVal window As IntPtr, ByRef parent As IntPtr) As IntPtr()
        Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
        Try
            Dim root, children As IntPtr
            Dim count As Integer
            XQueryTree(display, window, root, parent, children, count)
            Dim result(count - 1) As IntPtr
            If count > 0 Then
                Marshal.Copy(children, result, 0, count)
                XFree(children)
            End If
            Return result
        Finally
            XCloseDisplay(display)
        End Try
    End Function

    ''' <summary>Mono's form handle is the client window inside the window that stands among its siblings.</summary>
    Private Shared Function XFrameOf(ByVal handle As IntPtr) As IntPtr
        Dim parent As IntPtr
        QueryTree(handle, parent)
        Return parent
    End Function

    ''' <summary>The topmost of the windows among the window's siblings.</summary>
    Private Shared Function TopmostSibling(ByVal window As IntPtr, ByVal windows As IEnumerable(Of IntPtr)) As IntPtr
        Dim parent, unused As IntPtr
        QueryTree(window, parent)
        Return QueryTree(parent, unused).Last(Function(w) windows.Contains(w))
    End Function

End Class
