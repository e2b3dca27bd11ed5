' Demonstrates an activity indicator control on a form whose editors, combos and track bars each
' drive one of its properties. The constructor wires every control event to a handler. On load, an
' optional theme is applied, then InitializeForm sets captions, sample info and fonts, and
' InitializeSampleControls fills the combos, sets track bar ranges and starting values, and starts
' the animation. From then on, each ValueChanged handler copies its control's current value
' straight onto the indicator, and the button toggles animation on and off.
Imports Infragistics.Win.UltraActivityIndicator

Namespace Infragistics.Samples
    Public Class SampleForm


#Region "Constructor"

        Public Sub New()
            InitializeComponent()

            ' Handlers are attached only after InitializeComponent has created the controls;
            ' Form1Load itself runs later, when the form is first shown.
            AddHandler Me.Load, AddressOf Form1Load
            AddHandler Me.btnStartStop.Click, AddressOf btnStartStop_Click
            AddHandler Me.cmbMarqueeStyle.ValueChanged, AddressOf cmbMarqueeStyle_ValueChanged
            AddHandler Me.utbMarqueeWidth.ValueChanged, AddressOf utbMarqueeWidth_ValueChanged
            AddHandler Me.utbAnimationSpeed.ValueChanged, AddressOf utbAnimationSpeed_ValueChanged
            AddHandler Me.txtInProgress.ValueChanged, AddressOf txtInProgress_ValueChanged
            AddHandler Me.txtNotInProgress.ValueChanged, AddressOf txtNotInProgress_ValueChanged
            AddHandler Me.cmbViewStyle.ValueChanged, AddressOf cmbViewStyle_ValueChanged
        End Sub

#End Region 'Constructor

#Region "Event Handlers"

        Private Sub Form1Load(sender As Object, e As EventArgs)
            ' GetTheme can return Nothing, in which case the default styling stays; when a stream
            ' is found, Using disposes it once StyleManager has read it.
            Dim themeStream As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If themeStream IsNot Nothing Then
                Using themeStream
                    Infragistics.Win.AppStyling.StyleManager.Load(themeStream)
                End Using
            End If

            ' Calls the method to Initialize the form and its controls. 

            InitializeForm()
            ' Filling the combos and setting track bar values here can raise the ValueChanged
            ' handlers wired in the constructor, which push those values onto the indicator.
            InitializeSampleControls()
        End Sub

        Private Sub btnStartStop_Click(sender As Object, e As System.EventArgs)
            ' Toggles the current state, so a running indicator stops and a stopped one starts;
            ' the button text below is then read from the new state, e.g. once stopped it offers
            ' Start.
            Me.ultraActivityIndicator1.AnimationEnabled = Not Me.ultraActivityIndicator1.AnimationEnabled

            Me.btnStartStop.Text = (If(Me.ultraActivityIndicator1.AnimationEnabled, My.Resources.Button_Stop, My.Resources.Button_Start))
        End Sub

        Private Sub cmbMarqueeStyle_ValueChanged(sender As Object, e As EventArgs)
            ' The cast assumes the sender is an UltraComboEditor, so this handler only suits
            ' combos bound to enum values like cmbMarqueeStyle.
            Dim cmb As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
            ' The combo's Value is the enum member chosen from its bound list; CInt turns it into
            ' its underlying integer for the property.
            Me.ultraActivityIndicator1.MarqueeAnimationStyle = CInt(cmb.Value)
        End Sub

        Private Sub utbMarqueeWidth_ValueChanged(sender As Object, e As EventArgs)
            ' Format the value
            ' Set the MarqueeMarkerWidth property of the ultraActivityIndicator bar to the value of the track bar
            Me.ultraActivityIndicator1.MarqueeMarkerWidth = Me.utbMarqueeWidth.Value
            ' The label echoes the new width, e.g. a value of 70 shows the resource text followed
            ' by " = 70".
            Me.lblMarqueeWidth.Text = String.Format("{0} = {1}", My.Resources.Marquee_Marker_Width, Me.utbMarqueeWidth.Value)
        End Sub

        Private Sub utbAnimationSpeed_ValueChanged(sender As Object, e As EventArgs)
            ' Set the animation speed and format the value
            Me.ultraActivityIndicator1.AnimationSpeed = Me.utbAnimationSpeed.Value
            Me.lblAnimationSpeed.Text = String.Format("{0} = {1}", My.Resources.Animation_Speed, Me.utbAnimationSpeed.Value)
        End Sub

        Private Sub txtInProgress_ValueChanged(sender As Object, e As EventArgs)
            ' Only Nothing is skipped; an empty string is still applied as the running text.
            If Me.txtInProgress.Text IsNot Nothing Then
                'Set the AnimationEnabledText property of ultraActivityIndicator1 (The ActivityIndicator bar) to the text in the editor
                Me.ultraActivityIndicator1.AnimationEnabledText = Me.txtInProgress.Text
            End If
        End Sub

        Private Sub txtNotInProgress_ValueChanged(sender As Object, e As EventArgs)
            ' Same guard as above, but this text is the one assigned to the indicator's Text
            ' property.
            If Me.txtNotInProgress.Text IsNot Nothing Then
                'Set the Text property of ultraActivityIndicator1 (The ActivityIndicator bar) to the text in the editor
                Me.ultraActivityIndicator1.Text = Me.txtNotInProgress.Text
            End If
        End Sub

        Private Sub cmbViewStyle_ValueChanged(sender As Object, e As EventArgs)
            ' Uses the enum member bound by InitializeSampleControls, converted to its integer
            ' value as in cmbMarqueeStyle_ValueChanged.
            Me.ultraActivityIndicator1.ViewStyle = CInt(Me.cmbViewStyle.Value)
        End Sub
#End Region 'Event Handlers

#Region "Methods"

        ''' <summary>
        ''' Initializes the form and its controls.
        ''' </summary>
        Public Sub InitializeForm()
            Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

            ' Passes the form and both splitters, with Nothing as the last argument.
            FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

            Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
            sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
            sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
            Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewerTitle

            ' Each control gets its own new 10-point generic sans-serif font, overriding whatever
            ' the designer set.
            Me.btnStartStop.Font = New System.Drawing.Font(FontFamily.GenericSansSerif, 10)
            Me.lblAnimationSpeed.Font = New System.Drawing.Font(FontFamily.GenericSansSerif, 10)
            Me.lblMarqueeStyle.Font = New System.Drawing.Font(FontFamily.GenericSansSerif, 10)
            Me.lblAnimationSpeed.Font = New System.Drawing.Font(FontFamily.GenericSansSerif, 10)
            Me.lblMarqueeWidth.Font = New System.Drawing.Font(FontFamily.GenericSansSerif, 10)
            Me.lblViewStyle.Font = New System.Drawing.Font(FontFamily.GenericSansSerif, 10)

            Me.txtInProgress.Font = New System.Drawing.Font(FontFamily.GenericSansSerif, 10)
            Me.txtNotInProgress.Font = New System.Drawing.Font(FontFamily.GenericSansSerif, 10)

            Me.cmbMarqueeStyle.Font = New System.Drawing.Font(FontFamily.GenericSansSerif, 10)
            Me.cmbViewStyle.Font = New System.Drawing.Font(FontFamily.GenericSansSerif, 10)

            Me.ultraActivityIndicator1.Font = New System.Drawing.Font(FontFamily.GenericSansSerif, 10)
        End Sub

        ''' <summary>
        ''' Initializes the sample specific controls on the form. 
        ''' </summary>
        Private Sub InitializeSampleControls()
            ' Binding the array from Enum.GetValues makes each combo Value an enum member, which
            ' the handlers convert with CInt.
            Me.cmbMarqueeStyle.DataSource = [Enum].GetValues(GetType(Win.UltraActivityIndicator.MarqueeAnimationStyle))
            Me.cmbMarqueeStyle.Value = CType(1, Win.UltraActivityIndicator.MarqueeAnimationStyle)
            ' Set the SelectedIndex property of the combo edit box to 0
            ' This combo edit box displays the MarqueeAnimationStyle values. 
            Me.cmbMarqueeStyle.SelectedIndex = 0
            Me.cmbViewStyle.DataSource = [Enum].GetValues(GetType(Win.UltraActivityIndicator.ActivityIndicatorViewStyle))
            Me.cmbViewStyle.SelectedIndex = 0

            ' Ranges are set before the values below, so each starting value of 70 lies inside its
            ' range (0 to 200 for speed, 5 to 250 for width).
            Me.utbAnimationSpeed.MinValue = 0
            Me.utbAnimationSpeed.MaxValue = 200
            Me.utbMarqueeWidth.MinValue = 5
            Me.utbMarqueeWidth.MaxValue = 250

            Me.utbAnimationSpeed.Value = 70
            Me.utbMarqueeWidth.Value = 70

            ' The text editors' current contents are copied directly here, because their
            ' ValueChanged handlers only run when the text changes.
            Me.ultraActivityIndicator1.AnimationEnabledText = Me.txtInProgress.Text
            Me.ultraActivityIndicator1.Text = Me.txtNotInProgress.Text
            ' Animation is started last, after both texts are in place, so the indicator opens in
            ' its running state showing AnimationEnabledText.
            Me.ultraActivityIndicator1.AnimationEnabled = True
        End Sub


#End Region 'Methods


    End Class
End Namespace
