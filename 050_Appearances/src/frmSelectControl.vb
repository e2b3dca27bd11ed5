' Startup window for choosing which calendar view to open. OK starts disabled and is enabled once
' either option is checked. Each OK click builds a new main window set to the chosen control type
' and shows it. Cancel ends the application.
Partial Public Class frmSelectControl

    <System.STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New frmSelectControl())
    End Sub

#Region " Event Handlers "

    Private Sub frmSelectControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The option handlers only ever enable OK, so this is what keeps it disabled until a
        ' choice is made.
        cmdOK.Enabled = False
    End Sub

    Private Sub optUltraMonthViewSingle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUltraMonthViewSingle.CheckedChanged
        If optUltraMonthViewSingle.Checked = True Then
            cmdOK.Enabled = True
        End If
    End Sub

    Private Sub optUltraWeekView_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUltraWeekView.CheckedChanged
        If optUltraWeekView.Checked = True Then
            cmdOK.Enabled = True
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim frmMainWindow As New frmMain

        ' Any state other than the month view falls to the week view; OK is only reachable after
        ' one option was checked.
        If optUltraMonthViewSingle.Checked = True Then
            frmMainWindow.ControlType = frmMain.ControlTypeEnum.UltraMonthViewSingle
        Else
            frmMainWindow.ControlType = frmMain.ControlTypeEnum.UltraWeekView
        End If
        ' The selector stays open, so repeated clicks open more main windows.
        frmMainWindow.Show()

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' End stops the whole application at once.
        Me.Hide()
        End
    End Sub


#End Region

End Class
