' A gallery form shows six thumbnail pictures and, grouping controls by their parent panel, makes
' each group behave like one hyperlink that opens a chart sample. Load fills the six picture boxes
' from image files under Config.ImagePath. MouseEnter and MouseLeave restyle every picture box and
' label that shares the hovered control's parent. Click finds that group's picture box and passes
' its Tag to Config.ActivateSampleNode along with the form's MDI parent. FormClosed hands the same
' six picture boxes to GalleryControls.DisposeImages.
Namespace Gallery
Public Class TwoDLineSplineGallery

#Region "Constructors"

    ''' <summary>
    ''' Initializes a new instance of the TwoDLineSplineGallery class.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Handles the MouseEnter event of the controls.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    Private Sub picturepanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraPictureBox1.MouseEnter, label10.MouseEnter, ultraPictureBox2.MouseEnter, label1.MouseEnter, ultraPictureBox3.MouseEnter, label2.MouseEnter, ultraPictureBox4.MouseEnter, label3.MouseEnter, ultraPictureBox5.MouseEnter, label4.MouseEnter, ultraPictureBox6.MouseEnter, label5.MouseEnter
        ' The cursor changes before any type check, so a sender matching neither branch still
        ' shows the hand cursor.
        Me.Cursor = Cursors.Hand
        ' Is GetType compares exact runtime types, so a subclass of UltraPictureBox or Label would
        ' match neither branch here; TypeOf would accept subclasses.
        If sender.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
            ' The parent must be a Panel; any other container makes this CType throw
            ' InvalidCastException.
            Dim panel As System.Windows.Forms.Panel = CType(CType(sender, Infragistics.Win.UltraWinEditors.UltraPictureBox).Parent, System.Windows.Forms.Panel)
            ' The loop visits every sibling, including the sender itself, so the whole group
            ' lights up together whichever member the mouse entered.
            For Each ctrl As System.Windows.Forms.Control In panel.Controls
                If ctrl.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
                    CType(ctrl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Blue
                End If
                If ctrl.[GetType]() Is GetType(System.Windows.Forms.Label) Then
                    Dim label_Renamed As Label = CType(ctrl, System.Windows.Forms.Label)
                    label_Renamed.ForeColor = Color.Blue
                    ' A new Font with only FontStyle.Underline replaces the whole style, so a bold
                    ' or italic label loses that style on hover and does not get it back on leave.
                    label_Renamed.Font = New Font(label_Renamed.Font.FontFamily, label_Renamed.Font.Size, FontStyle.Underline)
                End If
            Next
        End If
        ' Same restyling as the picture box branch, reached from a label; the two exact-type
        ' checks cannot both be true for one sender.
        If sender.[GetType]() Is GetType(System.Windows.Forms.Label) Then
            Dim panel As System.Windows.Forms.Panel = CType(CType(sender, System.Windows.Forms.Label).Parent, System.Windows.Forms.Panel)
            For Each ctrl As System.Windows.Forms.Control In panel.Controls
                If ctrl.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
                    CType(ctrl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Blue
                End If
                If ctrl.[GetType]() Is GetType(System.Windows.Forms.Label) Then
                    Dim label_Renamed As Label = CType(ctrl, System.Windows.Forms.Label)
                    label_Renamed.ForeColor = Color.Blue
                    label_Renamed.Font = New Font(label_Renamed.Font.FontFamily, label_Renamed.Font.Size, FontStyle.Underline)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Handles the MouseLeave event of the controls.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    Private Sub picturepanel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraPictureBox1.MouseLeave, label10.MouseLeave, ultraPictureBox2.MouseLeave, label1.MouseLeave, ultraPictureBox3.MouseLeave, label2.MouseLeave, ultraPictureBox4.MouseLeave, label3.MouseLeave, ultraPictureBox5.MouseLeave, label4.MouseLeave, ultraPictureBox6.MouseLeave, label5.MouseLeave
        ' Resets what MouseEnter set: default cursor and black text for every picture box and
        ' label in the sender's panel.
        Me.Cursor = Cursors.[Default]
        If sender.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
            Dim panel As System.Windows.Forms.Panel = CType(CType(sender, Infragistics.Win.UltraWinEditors.UltraPictureBox).Parent, System.Windows.Forms.Panel)
            For Each ctrl As System.Windows.Forms.Control In panel.Controls
                If ctrl.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
                    CType(ctrl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Black
                End If
                If ctrl.[GetType]() Is GetType(System.Windows.Forms.Label) Then
                    Dim label_Renamed As Label = CType(ctrl, System.Windows.Forms.Label)
                    label_Renamed.ForeColor = Color.Black
                    ' The Font constructor taking only family and size yields a Regular style,
                    ' which removes the underline added on MouseEnter.
                    label_Renamed.Font = New Font(label_Renamed.Font.FontFamily, label_Renamed.Font.Size)
                End If
            Next
        End If
        ' Label-sender mirror of the branch above, with the same Panel-parent requirement.
        If sender.[GetType]() Is GetType(System.Windows.Forms.Label) Then
            Dim panel As System.Windows.Forms.Panel = CType(CType(sender, System.Windows.Forms.Label).Parent, System.Windows.Forms.Panel)
            For Each ctrl As System.Windows.Forms.Control In panel.Controls
                If ctrl.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
                    CType(ctrl, Infragistics.Win.UltraWinEditors.UltraPictureBox).Appearance.ForeColor = Color.Black
                End If
                If ctrl.[GetType]() Is GetType(System.Windows.Forms.Label) Then
                    Dim label_Renamed As Label = CType(ctrl, System.Windows.Forms.Label)
                    label_Renamed.ForeColor = Color.Black
                    label_Renamed.Font = New Font(label_Renamed.Font.FontFamily, label_Renamed.Font.Size)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Handles the Click event of the controls.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="System.EventArgs" /> instance containing the event data.</param>
    Private Sub picturepanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ultraPictureBox1.Click, label10.Click, ultraPictureBox2.Click, label1.Click, ultraPictureBox3.Click, label2.Click, ultraPictureBox4.Click, label3.Click, ultraPictureBox5.Click, label4.Click, ultraPictureBox6.Click, label5.Click
        ' Stays Nothing when the sender is neither exact type or when a label's parent holds no
        ' picture box, and then the click does nothing.
        Dim pictureBox_Renamed As Infragistics.Win.UltraWinEditors.UltraPictureBox = Nothing
        If sender.[GetType]() Is GetType(System.Windows.Forms.Label) Then
            ' If the parent holds several picture boxes, the last one in Controls order wins,
            ' because each match overwrites the variable.
            For Each ctrl As System.Windows.Forms.Control In CType(sender, System.Windows.Forms.Label).Parent.Controls
                If ctrl.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
                    pictureBox_Renamed = CType(ctrl, Infragistics.Win.UltraWinEditors.UltraPictureBox)
                End If
            Next
        ElseIf sender.[GetType]() Is GetType(Infragistics.Win.UltraWinEditors.UltraPictureBox) Then
            pictureBox_Renamed = CType(sender, Infragistics.Win.UltraWinEditors.UltraPictureBox)
        End If
        ' Guard so that clicks on a group with no picture box are ignored silently.
        If pictureBox_Renamed IsNot Nothing Then
            Try
                ' The Tag text names the sample to open; a Tag of Nothing throws on ToString, and
                ' that exception is caught below like any activation failure.
                ChartSamplesExplorerVB.Config.ActivateSampleNode(pictureBox_Renamed.Tag.ToString(), Me.MdiParent)
            Catch ex As System.Exception
                ' Any failure is reported in a message box owned by this form, and the form stays
                ' open.
                MessageBox.Show(Me, ex.Message)
            End Try
        End If
    End Sub

    Private Sub TwoDLineSplineGallery_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Image.FromFile keeps each file open until the image is disposed, which is why FormClosed
        ' releases the images; a missing file throws out of Load.
        ultraPictureBox6.Image = Image.FromFile(ChartSamplesExplorerVB.Config.ImagePath & "/Gallery/StepLine.png")
        ultraPictureBox5.Image = Image.FromFile(ChartSamplesExplorerVB.Config.ImagePath & "/Gallery/LineScatter.png")
        ultraPictureBox4.Image = Image.FromFile(ChartSamplesExplorerVB.Config.ImagePath & "/Gallery/StackedSpline.png")
        ultraPictureBox3.Image = Image.FromFile(ChartSamplesExplorerVB.Config.ImagePath & "/Gallery/StackedLine.png")
        ultraPictureBox2.Image = Image.FromFile(ChartSamplesExplorerVB.Config.ImagePath & "/Gallery/Spline.png")
        ultraPictureBox1.Image = Image.FromFile(ChartSamplesExplorerVB.Config.ImagePath & "/Gallery/Line.png")

    End Sub

    Private Sub TwoDLineSplineGallery_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the images loaded in Load, along with their open files.
        GalleryControls.DisposeImages(ultraPictureBox1, ultraPictureBox2, ultraPictureBox3, ultraPictureBox4, ultraPictureBox5, ultraPictureBox6)
    End Sub
End Class
End Namespace
