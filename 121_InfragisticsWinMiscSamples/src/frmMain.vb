Imports Infragistics.Win.UltraWinSchedule

''' <summary>
''' The sample's main form: a panel for each doctor of the medical data, showing the doctor's
''' appointments on the date picked above them.
''' </summary>
Public Class frmMain
    Inherits Form

    Private ReadOnly _data As New MedicalData()
    Private ReadOnly datePicker As New DateTimePicker()
    Private ReadOnly doctorPanels As New FlowLayoutPanel()

    Public Sub New()
        Me.Text = My.Resources.frmMain_Text
        Me.ClientSize = New Size(4 * (DoctorPanel.MinSize.Width + 8) + 30, 460)
        Me.datePicker.Dock = DockStyle.Top
        Me.doctorPanels.Dock = DockStyle.Fill
        Me.doctorPanels.AutoScroll = True
        Me.Controls.Add(Me.doctorPanels)
        Me.Controls.Add(Me.datePicker)

        ' Reading the appointments makes the day's bookings, which each doctor then holds.
        Dim appointments As System.ComponentModel.BindingList(Of MedicalAppointment) = _data.MedicalAppointments
        Dim colorScheme As New Outlook2007ColorScheme()
        For Each doc As Doctor In _data.Doctors
            Me.doctorPanels.Controls.Add(New DoctorPanel(doc, colorScheme) With {.Name = doc.Key})
        Next
        Me.datePicker.Value = _data.CurrentDate
        AddHandler Me.datePicker.ValueChanged, AddressOf datePicker_ValueChanged
    End Sub

    ''' <summary>The medical data the panels show.</summary>
    Public ReadOnly Property Data() As MedicalData
        Get
            Return _data
        End Get
    End Property

    ''' <summary>A new date makes new appointments; each panel shows its doctor's.</summary>
    Private Sub datePicker_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        _data.CurrentDate = Me.datePicker.Value.Date
        For Each panel As DoctorPanel In Me.doctorPanels.Controls
            panel.Reinitialize()
        Next
    End Sub

End Class
