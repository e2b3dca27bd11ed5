' Drives a demo form of twelve radio buttons laid out as three group boxes (A, B, C) of four
' buttons each, switching them between no group manager and one UltraRadioButtonGroupManager per
' row (A1, B1, C1 and so on). Load applies the style library and then calls InitializeForm, which
' builds the shared appearances and the four managers. After that, three check editors share one
' handler to toggle app styling, the managers and their AllowAllUp flag. Each mode has its own
' colour scheme: without managers the boxes are shaded, and with managers the rows are shaded.
Imports System.Resources
Imports Infragistics.Extension
Imports Infragistics.Win.UltraWinEditors

Partial Public Class SamplesForm

    ''' <summary>
    ''' An Appearance with nothing set, used to clear shading from whichever controls the current
    ''' mode does not shade.
    ''' </summary>
    Private defaultApp As New Infragistics.Win.Appearance()
    Private ig20 As New Infragistics.Win.Appearance()
    Private ig40 As New Infragistics.Win.Appearance()
    Private ig60 As New Infragistics.Win.Appearance()
    Private ig80 As New Infragistics.Win.Appearance()
    ''' <summary>
    ''' One manager per row index: groupManager1 holds A1, B1 and C1, and so on. They stay Nothing
    ''' until InitializeForm creates them.
    ''' </summary>
    Private groupManager1 As UltraRadioButtonGroupManager
    Private groupManager2 As UltraRadioButtonGroupManager
    Private groupManager3 As UltraRadioButtonGroupManager
    Private groupManager4 As UltraRadioButtonGroupManager

    Private Sub SamplesForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Load the Style isl using the ResourceManager.
        Using isl As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)

            ' A missing theme stream is skipped, leaving the form unstyled rather than failing the
            ' load.
            If isl IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(isl)
            End If
        End Using

        Me.InitializeForm()

    End Sub

    Private Sub UltraCheckEditor_CheckedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUseStyling.CheckedValueChanged, chkGroupManager.CheckedValueChanged, chkAllowAllUp.CheckedValueChanged
        Dim checkEditor As UltraCheckEditor = TryCast(sender, UltraCheckEditor)
        If checkEditor Is Nothing Then
            Return
        End If

        ' Dispatches on the control name, so renaming one of these check editors in the designer
        ' makes its branch unreachable.
        Select Case checkEditor.Name
            Case "chkUseStyling"
                ' Inverted: a checked box turns app styling off.
                UseAppStyling(Not (checkEditor.Checked))
            Case "chkGroupManager"
                ' AllowAllUp is cleared before the managers are detached. It then stays off if
                ' managers are turned on again, so UseGroupManager(True) starts each row with its
                ' A button checked.
                If Not (checkEditor.Checked) Then
                    chkAllowAllUp.Checked = False
                End If

                UseGroupManager(checkEditor.Checked)

                ' The AllowAllUp editor and its label are usable only while managers are attached.
                chkAllowAllUp.Enabled = checkEditor.Checked
                lblAllowAllUp.Enabled = checkEditor.Checked
            Case "chkAllowAllUp"
                SetAllowAllUp(checkEditor.Checked)
        End Select

    End Sub

    ''' <summary>
    ''' Must run before any check editor handler, because it creates the managers that SetAllowAllUp
    ''' writes to. It leaves the form with no managers attached, boxes shaded and app styling on.
    ''' </summary>
    Public Sub InitializeForm()
        Me.UltraFormManager1.FormStyleSettings.Caption = Infragistics.Extension.Properties.Resources.SampleTitle

        System.Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

        ' One colour (0, 153, 204) at rising alpha, where each field's suffix is a percentage of
        ' 255. For example, ig20 has alpha 51 (0.20 × 255) and ig80 has alpha 204 (0.80 × 255).
        ig20.BackColor = Color.FromArgb(51, 0, 153, 204)
        ig40.BackColor = Color.FromArgb(102, 0, 153, 204)
        ig60.BackColor = Color.FromArgb(153, 0, 153, 204)
        ig80.BackColor = Color.FromArgb(204, 0, 153, 204)

        groupManager1 = New UltraRadioButtonGroupManager(components)
        groupManager2 = New UltraRadioButtonGroupManager(components)
        groupManager3 = New UltraRadioButtonGroupManager(components)
        groupManager4 = New UltraRadioButtonGroupManager(components)

        SetVerticalAppearances()
        UseAppStyling(True)
    End Sub

    ''' <summary>
    ''' Applies one flag to all twelve buttons and the three boxes; the handler passes the inverse
    ''' of chkUseStyling.
    ''' </summary>
    Private Sub UseAppStyling(ByVal _useAppStyling As Boolean)
        ultraRadioButtonA1.UseAppStyling = _useAppStyling
        ultraRadioButtonA2.UseAppStyling = _useAppStyling
        ultraRadioButtonA3.UseAppStyling = _useAppStyling
        ultraRadioButtonA4.UseAppStyling = _useAppStyling

        ultraRadioButtonB1.UseAppStyling = _useAppStyling
        ultraRadioButtonB2.UseAppStyling = _useAppStyling
        ultraRadioButtonB3.UseAppStyling = _useAppStyling
        ultraRadioButtonB4.UseAppStyling = _useAppStyling

        ultraRadioButtonC1.UseAppStyling = _useAppStyling
        ultraRadioButtonC2.UseAppStyling = _useAppStyling
        ultraRadioButtonC3.UseAppStyling = _useAppStyling
        ultraRadioButtonC4.UseAppStyling = _useAppStyling

        ultraGroupBoxA.UseAppStyling = _useAppStyling
        ultraGroupBoxB.UseAppStyling = _useAppStyling
        ultraGroupBoxC.UseAppStyling = _useAppStyling
    End Sub

    ''' <summary>
    ''' True attaches each row's three buttons to that row's manager and clears the B and C buttons.
    ''' The A button is checked unless chkAllowAllUp is checked, in which case every row starts
    ''' empty. False detaches every button and checks only button 1 in each box.
    ''' </summary>
    Private Sub UseGroupManager(ByVal _useGroupManager As Boolean)
        If _useGroupManager Then
            ultraRadioButtonA1.GroupManager = groupManager1
            ultraRadioButtonB1.GroupManager = groupManager1
            ultraRadioButtonC1.GroupManager = groupManager1
            ultraRadioButtonA1.Checked = Not (chkAllowAllUp.Checked)
            ultraRadioButtonB1.Checked = False
            ultraRadioButtonC1.Checked = False
            ultraRadioButtonA2.GroupManager = groupManager2
            ultraRadioButtonB2.GroupManager = groupManager2
            ultraRadioButtonC2.GroupManager = groupManager2
            ultraRadioButtonA2.Checked = Not (chkAllowAllUp.Checked)
            ultraRadioButtonB2.Checked = False
            ultraRadioButtonC2.Checked = False
            ultraRadioButtonA3.GroupManager = groupManager3
            ultraRadioButtonB3.GroupManager = groupManager3
            ultraRadioButtonC3.GroupManager = groupManager3
            ultraRadioButtonA3.Checked = Not (chkAllowAllUp.Checked)
            ultraRadioButtonB3.Checked = False
            ultraRadioButtonC3.Checked = False
            ultraRadioButtonA4.GroupManager = groupManager4
            ultraRadioButtonB4.GroupManager = groupManager4
            ultraRadioButtonC4.GroupManager = groupManager4
            ultraRadioButtonA4.Checked = Not (chkAllowAllUp.Checked)
            ultraRadioButtonB4.Checked = False
            ultraRadioButtonC4.Checked = False
            SetHorizontalAppearances()
        Else
            ultraRadioButtonA1.GroupManager = Nothing
            ultraRadioButtonB1.GroupManager = Nothing
            ultraRadioButtonC1.GroupManager = Nothing
            ' With no managers, A1, B1 and C1 are checked and every other button is cleared.
            ultraRadioButtonA1.Checked = True
            ultraRadioButtonB1.Checked = True
            ultraRadioButtonC1.Checked = True
            ultraRadioButtonA2.GroupManager = Nothing
            ultraRadioButtonB2.GroupManager = Nothing
            ultraRadioButtonC2.GroupManager = Nothing
            ultraRadioButtonA2.Checked = False
            ultraRadioButtonB2.Checked = False
            ultraRadioButtonC2.Checked = False
            ultraRadioButtonA3.GroupManager = Nothing
            ultraRadioButtonB3.GroupManager = Nothing
            ultraRadioButtonC3.GroupManager = Nothing
            ultraRadioButtonA3.Checked = False
            ultraRadioButtonB3.Checked = False
            ultraRadioButtonC3.Checked = False
            ultraRadioButtonA4.GroupManager = Nothing
            ultraRadioButtonB4.GroupManager = Nothing
            ultraRadioButtonC4.GroupManager = Nothing
            ultraRadioButtonA4.Checked = False
            ultraRadioButtonB4.Checked = False
            ultraRadioButtonC4.Checked = False
            SetVerticalAppearances()
        End If
    End Sub

    ''' <summary>
    ''' Writes the flag to all four managers, so groupManager1 to groupManager4 must already exist.
    ''' </summary>
    Private Sub SetAllowAllUp(ByVal allowAllUp As Boolean)
        groupManager1.AllowAllUp = allowAllUp
        groupManager2.AllowAllUp = allowAllUp
        groupManager3.AllowAllUp = allowAllUp
        groupManager4.AllowAllUp = allowAllUp

        If allowAllUp Then
            ' The handler calls this after chkAllowAllUp is already checked, so the reset inside
            ' UseGroupManager leaves every button unchecked.
            UseGroupManager(True)
        End If

        ' False re-checks the A button of each row so every row has a selection again. True
        ' repeats the clear already done by UseGroupManager.
        ultraRadioButtonA1.Checked = Not (allowAllUp)
        ultraRadioButtonA2.Checked = Not (allowAllUp)
        ultraRadioButtonA3.Checked = Not (allowAllUp)
        ultraRadioButtonA4.Checked = Not (allowAllUp)
    End Sub

    ''' <summary>
    ''' Shades boxes A, B and C at 20, 40 and 60 percent and resets all buttons; ig80 goes unused
    ''' because there are only three boxes.
    ''' </summary>
    Private Sub SetVerticalAppearances()
        ultraRadioButtonA1.Appearance = defaultApp
        ultraRadioButtonB1.Appearance = defaultApp
        ultraRadioButtonC1.Appearance = defaultApp
        ultraRadioButtonA2.Appearance = defaultApp
        ultraRadioButtonB2.Appearance = defaultApp
        ultraRadioButtonC2.Appearance = defaultApp
        ultraRadioButtonA3.Appearance = defaultApp
        ultraRadioButtonB3.Appearance = defaultApp
        ultraRadioButtonC3.Appearance = defaultApp
        ultraRadioButtonA4.Appearance = defaultApp
        ultraRadioButtonB4.Appearance = defaultApp
        ultraRadioButtonC4.Appearance = defaultApp
        ultraGroupBoxA.Appearance = ig20
        ultraGroupBoxB.Appearance = ig40
        ultraGroupBoxC.Appearance = ig60
    End Sub

    ''' <summary>
    ''' Shades row n with the n-th alpha step, from row 1 at 20 percent (alpha 51) to row 4 at 80
    ''' percent (alpha 204). Box shading is cleared so the colour runs across the boxes along each
    ''' manager's row.
    ''' </summary>
    Private Sub SetHorizontalAppearances()
        ultraRadioButtonA1.Appearance = ig20
        ultraRadioButtonB1.Appearance = ig20
        ultraRadioButtonC1.Appearance = ig20
        ultraRadioButtonA2.Appearance = ig40
        ultraRadioButtonB2.Appearance = ig40
        ultraRadioButtonC2.Appearance = ig40
        ultraRadioButtonA3.Appearance = ig60
        ultraRadioButtonB3.Appearance = ig60
        ultraRadioButtonC3.Appearance = ig60
        ultraRadioButtonA4.Appearance = ig80
        ultraRadioButtonB4.Appearance = ig80
        ultraRadioButtonC4.Appearance = ig80

        ultraGroupBoxA.Appearance = defaultApp
        ultraGroupBoxB.Appearance = defaultApp
        ultraGroupBoxC.Appearance = defaultApp

    End Sub


End Class
