' Shows one employee DataRow in labels and lets the user edit its Notes column. Assigning a
' different row refills the display and turns editing off. While the edit box is checked, each
' text change is written straight into the row.
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports System.Data

Partial Public Class EmployeeControl
    Inherits UserControl
    Public Sub New()
        Me.InitializeComponent()
        AddHandler Me.cbEditNotes.CheckedChanged, AddressOf CbEditNotes_CheckedChanged
        AddHandler Me.tbNotes.TextChanged, AddressOf TbNotes_TextChanged
    End Sub

    Friend Property EmployeeRow() As DataRow
        Get
            Return m_employeeRow
        End Get
        Set(ByVal value As DataRow)
            ' Reassigning the same row does nothing, so the display and edit state stay as they
            ' are.
            If value IsNot m_employeeRow Then
                InitializeUI(value)
            End If
        End Set
    End Property

    Private m_employeeRow As DataRow
    Private Sub CbEditNotes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.tbNotes.ReadOnly = Not Me.cbEditNotes.Checked
    End Sub

    Private Sub InitializeUI(ByVal row As DataRow)
        ' Unchecking first makes the notes box read-only and stops the Notes text set below from
        ' being written back into the previous row.
        Me.cbEditNotes.Checked = False

        Me.lblTitle.Text = row.Field(Of String)("Title")
        Me.lblHireDate.Text = String.Format("{0}: {1}", "Hired", row.Field(Of Date)("HireDate").ToShortDateString())
        Me.lblAddress.Text = row.Field(Of String)("Address")
        Me.lblCity.Text = row.Field(Of String)("City")
        Me.lblRegion.Text = row.Field(Of String)("Region")
        Me.lblCountry.Text = row.Field(Of String)("Country")
        Me.lblPostalCode.Text = row.Field(Of String)("PostalCode")
        Me.lblPhone.Text = String.Format("{0}: {1}", "Phone#", row.Field(Of String)("HomePhone"))
        Me.lblExtension.Text = String.Format("{0}: {1}", "Ext", row.Field(Of String)("Extension"))
        Me.tbNotes.Text = row.Field(Of String)("Notes")

        ' The row is stored only after all fields load.
        Me.m_employeeRow = row
    End Sub

    Private Sub TbNotes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This handler runs on every keystroke, so the row updates continuously.
        If Me.cbEditNotes.Checked AndAlso Me.m_employeeRow IsNot Nothing Then
            Me.m_employeeRow.Item("Notes") = Me.tbNotes.Text
        End If
    End Sub
End Class
