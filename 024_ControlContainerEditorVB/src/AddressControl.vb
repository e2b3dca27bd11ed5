Imports Infragistics.Win.UltraWinEditors
Imports System.ComponentModel

''' <summary>
''' This is a UserControl that takes an <see cref="Address"/> object and allows the user to edit it
''' </summary>
Partial Public Class AddressControl

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Gets/sets the <see cref="Address"/> object this control is associated with
    ''' </summary>
    Public Property Address() As Address
        Get
            Return m_address
        End Get
        Set(ByVal value As Address)
            ' Reassigning the same object is skipped, so the handler is never attached twice.
            If Not m_address Is value Then
                ' Detach from the old address before replacing it; Me.Address still returns the
                ' old object here, and without this the old address would keep refreshing this
                ' control.
                If Not m_address Is Nothing Then RemoveHandler Me.Address.PropertyChanged, AddressOf address_PropertyChanged
                m_address = value
                ' The fields are filled before the handler is attached, so the TextChanged writes
                ' this triggers do not call back into UpdateUI.
                Me.UpdateUI()
                If Not m_address Is Nothing Then AddHandler Me.Address.PropertyChanged, AddressOf address_PropertyChanged
            End If
        End Set
    End Property

    ' Added PropertyChanged handlers on the address object so we can
    ' be completely generic when dealing with other controls (or our
    ' own control in this case) that are based upon our controls (or in this
    ' we are basing ourself on an embedded control)
    Private Sub address_PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
        Me.UpdateUI()
    End Sub

    ' Made this a generic event handler for all underlying controls on this control
    Private Sub txt_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtStreetAddress.TextChanged, _
                    txtCity.TextChanged, _
                    txtState.TextChanged, _
                    txtZip.TextChanged

        ' With no address, typed text is not stored anywhere.
        If Not m_address Is Nothing Then
            ' Only the four text editors raise this handler, so the cast holds.
            Dim value As String = CType(sender, UltraTextEditor).Text

            'set the corresponding attribute on the address object based
            ' upon the invoking control
            If sender Is Me.txtStreetAddress Then
                m_address.StreetAddress = value
            ElseIf sender Is Me.txtCity Then
                m_address.City = value
            ElseIf sender Is Me.txtState Then
                m_address.State = value
            ElseIf sender Is Me.txtZip Then
                m_address.Zip = value
            End If
        End If
    End Sub

    ''' <summary>
    ''' Updates the UI to reflect the address
    ''' </summary>
    Private Sub UpdateUI()
        ' A Nothing address clears all four fields, and the Nothing check in txt_TextChanged keeps
        ' those writes from going anywhere.
        If m_address Is Nothing Then
            Me.ResetAddress()
            Exit Sub
        End If

        Me.txtStreetAddress.Text = m_address.StreetAddress
        Me.txtCity.Text = m_address.City
        Me.txtState.Text = m_address.State
        Me.txtZip.Text = m_address.Zip
    End Sub

    ''' <summary>
    ''' Resets the address object and UI to a blank state
    ''' </summary>
    Private Sub ResetAddress()
        Me.txtStreetAddress.Text = Nothing
        Me.txtCity.Text = Nothing
        Me.txtState.Text = Nothing
        Me.txtZip.Text = Nothing
    End Sub

    Private m_address As Address

End Class
