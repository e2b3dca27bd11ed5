''' <summary>
''' Asks for a misspelling and the word that is to replace it automatically.
''' </summary>
Public Class AddAutoCorrection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created at declaration, so the constructor can position and caption them before adding them
    ''' to the form.
    ''' </summary>
    Friend WithEvents lblErrorToBeCorrected As New Infragistics.Win.Misc.UltraLabel()
    Friend WithEvents tbErrorToBeCorrected As New Infragistics.Win.UltraWinEditors.UltraTextEditor()
    Friend WithEvents lblCorrection As New Infragistics.Win.Misc.UltraLabel()
    Friend WithEvents tbCorrection As New Infragistics.Win.UltraWinEditors.UltraTextEditor()
    Friend WithEvents btOK As New Infragistics.Win.Misc.UltraButton()
    Friend WithEvents btCancel As New Infragistics.Win.Misc.UltraButton()

    ''' <summary>
    ''' Laid out by hand in pixels. Labels sit at x = 10 with width 90, and editors start at x = 104
    ''' with width 206, ending at 310 and leaving 10 pixels of the 320-pixel client width.
    ''' </summary>
    Public Sub New()
        Me.Text = "Add Auto Correction"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(320, 112)

        lblErrorToBeCorrected.Text = "Misspelling:"
        lblErrorToBeCorrected.SetBounds(10, 12, 90, 20)
        tbErrorToBeCorrected.SetBounds(104, 10, 206, 21)
        lblCorrection.Text = "Correction:"
        lblCorrection.SetBounds(10, 42, 90, 20)
        tbCorrection.SetBounds(104, 40, 206, 21)
        btOK.Text = "OK"
        ' With a DialogResult set, a click closes a form shown by ShowDialog and returns that
        ' result, without a Click handler.
        btOK.DialogResult = DialogResult.OK
        btOK.SetBounds(154, 76, 75, 26)
        btCancel.Text = "Cancel"
        btCancel.DialogResult = DialogResult.Cancel
        btCancel.SetBounds(235, 76, 75, 26)

        Me.Controls.AddRange(New Control() {lblErrorToBeCorrected, tbErrorToBeCorrected, lblCorrection, tbCorrection, btOK, btCancel})
        ' Enter presses OK and Esc presses Cancel, closing the dialog with the matching result.
        Me.AcceptButton = btOK
        Me.CancelButton = btCancel
    End Sub

    ''' <summary>The misspelled word (without surrounding whitespace).</summary>
    Public ReadOnly Property ErrorToBeCorrected() As String
        Get
            ' Trimmed, so " teh " is returned as "teh".
            Return Me.tbErrorToBeCorrected.Text.Trim()
        End Get
    End Property

    ''' <summary>The word that replaces it (without surrounding whitespace).</summary>
    Public ReadOnly Property Correction() As String
        Get
            ' Trimmed the same way as the misspelling, so stray spaces around the typed correction
            ' are dropped.
            Return Me.tbCorrection.Text.Trim()
        End Get
    End Property

End Class
