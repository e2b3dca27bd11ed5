Imports Microsoft.VisualBasic
Imports System
Imports Infragistics.Win.UltraWinSchedule
Imports System.Windows.Forms
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinExplorerBar
Imports System.Drawing
Imports Infragistics.Win
Imports System.IO.IsolatedStorage
Imports System.IO

Public Class Utilities

	#Region "GetNearestMonthViewMultiHeight"

	''' <summary>
	''' Returns the 'greatest height' less than the 'heightAvailable' that can
	''' be used to display months within the specified <see cref="UltraMonthViewMulti"/>.
	''' </summary>
	''' <param name="mvm">The <see cref="UltraMonthViewMulti"/> instance.</param>
	''' <param name="heightAvailable">The available height.</param>
	''' <returns></returns>
	''' <remarks>
	''' <para class="body">This method can be used to determine the <b>greatest height</b> to use within the 
	''' <see cref="UltraMonthViewMulti.ControlHeight"/> and <see cref="UltraMonthViewMulti.MaxHeight"/> 
	''' when trying to fit a number of month views within a given dimension.</para>
	''' <para class="body">This method uses the <see cref="ISchedulePrintProvider.GetControlSize"/> method
	''' to determine the dimensions that would be used to fit the number of months currently specified in the
	''' <see cref="UltraMonthViewMultiBase.ColCount"/>.  To determine the size without limitations to fit 
	''' across a dimension one would first call <see cref="ISchedulePrintProvider.GetControlSize"/> specifying
	''' <c>Int32.MaxValue</c> for the <i>proposedWidth</i>.  To determine the size without limitations to fit 
	''' across the height one would first call <see cref="ISchedulePrintProvider.GetControlSize"/> specifying
	''' <c>Int32.MaxValue</c> for the <i>proposedHeight</i>.</para>
	''' </remarks>
	''' <seealso cref="GetNearestMonthViewMultiWidth"/>
	''' <seealso cref="UltraMonthViewMultiBase.ColCount"/>
	''' <seealso cref="UltraMonthViewMulti.ControlHeight"/>
	''' <seealso cref="UltraMonthViewMulti.MaxHeight"/>
	''' <seealso cref="UltraMonthViewMulti.ControlWidth"/>
	''' <seealso cref="UltraMonthViewMulti.MaxWidth"/>
	''' <seealso cref="ISchedulePrintProvider.GetControlSize"/>
	Public Shared Function GetNearestMonthViewMultiHeight(ByVal mvm As UltraMonthViewMulti, ByVal heightAvailable As Integer) As Integer

		Dim controlSize As Size = Size.Empty
		Dim lastControlSize As Size

		' Clamped to at least 1 so the measurement never uses zero months across.
		Dim monthWidth As Integer = Math.Max(mvm.MonthDimensionsResolved.Width, 1)
		Dim numberOfRows As Integer = 0
		' Adds one row per pass until the measured height reaches or passes heightAvailable. This
		' relies on every added row increasing the height, or the loop does not end. There is
		' always at least one pass, so a heightAvailable of zero or less yields the one-row size.
		Do
			lastControlSize = controlSize
			numberOfRows += 1

			controlSize = mvm.GetControlSize(monthWidth, numberOfRows)

		Loop While heightAvailable > controlSize.Height

		' When the first row already fills the space, lastControlSize is still Size.Empty, so
		' rowHeight is the full one-row height.
		Dim rowHeight As Integer = (controlSize.Height - lastControlSize.Height)

		' The overshooting size is kept when it exceeds the space by no more than half a row. With
		' rows of 100 and 250 available, sizes are 100, 200 and 300; 50 <= 50 returns 300. With
		' 240 available, 60 > 50 returns 200. The "/" operator gives a fractional half, so a row
		' of 101 allows 50.5.
		If (controlSize.Height - heightAvailable) <= (rowHeight / 2) Then
			Return controlSize.Height
		End If

		Return lastControlSize.Height

	End Function

	''' <summary>
	''' Returns the 'greatest width' less than the 'widthAvailable' that can
	''' be used to display months within the specified <see cref="UltraMonthViewMulti"/>.
	''' </summary>
	''' <param name="mvm">The <see cref="UltraMonthViewMulti"/> instance.</param>
	''' <param name="widthAvailable">The available width.</param>
	''' <returns></returns>
	''' <remarks>
	''' <para class="body">This method can be used to determine the <b>greatest width</b> to use within the
	''' <see cref="UltraMonthViewMulti.ControlWidth"/> and <see cref="UltraMonthViewMulti.MaxWidth"/>
	''' when trying to fit a number of month views within a given dimension.</para>
	''' <para class="body">This method uses the <see cref="ISchedulePrintProvider.GetControlSize"/> method
	''' to determine the dimensions that would be used to fit the number of months currently specified in the
	''' <see cref="UltraMonthViewMultiBase.RowCount"/>.  To determine the size without limitations to fit 
	''' across a dimension one would first call <see cref="ISchedulePrintProvider.GetControlSize"/> specifying
	''' <c>Int32.MaxValue</c> for the <i>proposedWidth</i>.  To determine the size without limitations to fit 
	''' across the height one would first call <see cref="ISchedulePrintProvider.GetControlSize"/> specifying
	''' <c>Int32.MaxValue</c> for the <i>proposedHeight</i>.</para>
	''' </remarks>
	''' <seealso cref="GetNearestMonthViewMultiHeight"/>
	''' <seealso cref="UltraMonthViewMultiBase.RowCount"/>
	''' <seealso cref="UltraMonthViewMulti.ControlWidth"/>
	''' <seealso cref="UltraMonthViewMulti.MaxWidth"/>
	''' <seealso cref="UltraMonthViewMulti.ControlHeight"/>
	''' <seealso cref="UltraMonthViewMulti.MaxHeight"/>
	''' <seealso cref="ISchedulePrintProvider.GetControlSize"/>
	Public Shared Function GetNearestMonthViewMultiWidth(ByVal mvm As UltraMonthViewMulti, ByVal widthAvailable As Integer) As Integer

		Dim controlSize As Size = Size.Empty
		Dim lastControlSize As Size

		Dim numberOfColumns As Integer = 0
		' Clamped to at least 1 so the measurement never uses zero months down.
		Dim monthHeight As Integer = Math.Max(mvm.MonthDimensionsResolved.Height, 1)
		Do
			lastControlSize = controlSize
			numberOfColumns += 1

			controlSize = mvm.GetControlSize(numberOfColumns, monthHeight)

		Loop While widthAvailable > controlSize.Width

		' Same rounding as GetNearestMonthViewMultiHeight, applied per column.
		Dim columnWidth As Integer = (controlSize.Width - lastControlSize.Width)

		If (controlSize.Width - widthAvailable) <= (columnWidth / 2) Then
			Return controlSize.Width
		End If

		Return lastControlSize.Width

	End Function

	#End Region

	''' <summary>
	''' Initializes a label intended to look like an Outlook header.
	''' </summary>
	''' <param name="label">The <see cref="UltraLabel"/> to initialize.</param>
	''' <param name="group">The <see cref="UltraExplorerBarGroup"/> to use for initializing the label.</param>
	Public Shared Sub InitializeOutlookHeaderLabel(ByVal label As UltraLabel, ByVal group As UltraExplorerBarGroup)
		' This is used to somewhat mimic the header of the control.
		Dim outlookHeaderColorData As New AppearanceData()
		Dim propFlags As AppearancePropFlags = &H1FFFFFFFFFL
		' Only the resolved header values are read from outlookHeaderColorData. The group itself
		' is left unchanged.
		group.ResolveHeaderAppearance(outlookHeaderColorData, propFlags, False, False, False, False, False, True)

		label.Padding = New Size(3, 0)
		label.Appearance.BackColor = outlookHeaderColorData.BackColor
		label.Appearance.BackColor2 = outlookHeaderColorData.BackColor2
		label.Appearance.BackGradientStyle = outlookHeaderColorData.BackGradientStyle
		label.Appearance.ForeColor = outlookHeaderColorData.ForeColor
		label.Appearance.TextHAlign = HAlign.Left
		label.Appearance.TextVAlign = VAlign.Middle
		label.Appearance.ImageHAlign = HAlign.Right
		label.Appearance.ImageVAlign = VAlign.Middle
		label.Appearance.FontData.Bold = outlookHeaderColorData.FontData.Bold
		label.Appearance.FontData.Name = outlookHeaderColorData.FontData.Name
		label.Appearance.FontData.SizeInPoints = outlookHeaderColorData.FontData.SizeInPoints
		' Set after the font is assigned so that PreferredSize reflects the header font.
		label.Height = label.PreferredSize.Height
	End Sub

	Public Shared Sub InitializeOutlookSplitterColor(ByVal controls As Control.ControlCollection)
		For Each control As Control In controls
			' A Splitter's children are not visited; recursion only enters other containers.
			If TypeOf control Is System.Windows.Forms.Splitter Then
				control.BackColor = Office2003Colors.TearawayStrip
			ElseIf control.HasChildren Then
				Utilities.InitializeOutlookSplitterColor(control.Controls)
			End If
		Next control
	End Sub

	Public Shared Function IsToolChecked(ByVal tool As ToolBase) As Boolean
		Dim stateButtonTool As StateButtonTool = CType(tool, StateButtonTool)
		' Returns False when tool is Nothing.
		Return stateButtonTool IsNot Nothing AndAlso stateButtonTool.Checked
	End Function

	Public Shared Sub InitializeControlForeColor(ByVal controls As Control.ControlCollection)
		For Each control As Control In controls
			If TypeOf control Is GroupBox Then
				control.ForeColor = System.Drawing.SystemColors.Highlight
			Else
				control.ForeColor = System.Drawing.SystemColors.ControlText
			End If
			' Each child gets its own explicit ForeColor. Controls inside a GroupBox therefore
			' show ControlText instead of inheriting Highlight.
			Utilities.InitializeControlForeColor(control.Controls)
		Next control
	End Sub

	Public Shared Sub LoadSavedPrintStyleSettings(ByVal printDocument As UltraSchedulePrintDocument, ByVal printStyle As SchedulePrintStyle)
		' The reset comes first so that, when no saved file exists, the document keeps the style's
		' defaults instead of earlier settings.
		printDocument.Reset(True)
		printDocument.PrintStyle = printStyle
		' Settings are kept apart per user and per assembly.
		Dim store As IsolatedStorageFile = IsolatedStorageFile.GetStore(IsolatedStorageScope.Assembly Or IsolatedStorageScope.User, Nothing, Nothing)
		Dim stream As IsolatedStorageFileStream = Nothing

		Try
			Dim directoryNames As String() = store.GetDirectoryNames("PrintStyles")
			If directoryNames IsNot Nothing AndAlso directoryNames.Length > 0 Then
				' The enum formats as its member name, so each print style has one file.
				Dim fullFilePath As String = String.Format("PrintStyles\{0}", printStyle)
				' Used as an existence check; without a matching file, nothing is loaded.
				Dim fileNames As String() = store.GetFileNames(fullFilePath)
				If fileNames IsNot Nothing AndAlso fileNames.Length > 0 Then
					stream = New IsolatedStorageFileStream(fullFilePath, FileMode.Open, FileAccess.Read, FileShare.Read, store)
					printDocument.LoadFromXml(stream)
				End If
			End If
		Finally
			If stream IsNot Nothing Then
				stream.Close()
			End If
			store.Close()
		End Try
	End Sub

	Public Shared Sub SavePrintStyleSettings(ByVal printDocument As UltraSchedulePrintDocument, ByVal printStyle As SchedulePrintStyle)
		Dim store As IsolatedStorageFile = IsolatedStorageFile.GetStore(IsolatedStorageScope.Assembly Or IsolatedStorageScope.User, Nothing, Nothing)
		Dim stream As IsolatedStorageFileStream = Nothing

		Try
			Dim directoryNames As String() = store.GetDirectoryNames("PrintStyles")
			If directoryNames Is Nothing OrElse directoryNames.Length = 0 Then
				' Created only when missing, so existing saved styles stay in place.
				store.CreateDirectory("PrintStyles")
			End If
			Dim fullFilePath As String = String.Format("PrintStyles\{0}", printStyle)
			' FileMode.Create replaces any earlier save for this style.
			stream = New IsolatedStorageFileStream(fullFilePath, FileMode.Create, FileAccess.ReadWrite, FileShare.None, store)
			printDocument.SaveAsXml(stream)
		Finally
			If stream IsNot Nothing Then
				stream.Close()
			End If
			store.Close()
		End Try
	End Sub

	Public Shared Sub DeleteSavedPrintStyleSettings(ByVal printStyle As SchedulePrintStyle)
		Dim store As IsolatedStorageFile = IsolatedStorageFile.GetStore(IsolatedStorageScope.Assembly Or IsolatedStorageScope.User, Nothing, Nothing)

		Try
			Dim directoryNames As String() = store.GetDirectoryNames("PrintStyles")
			If directoryNames IsNot Nothing AndAlso directoryNames.Length > 0 Then
				Dim fullFilePath As String = String.Format("PrintStyles\{0}", printStyle)
				Dim fileNames As String() = store.GetFileNames(fullFilePath)
				' Deleting is skipped when the style was never saved.
				If fileNames IsNot Nothing AndAlso fileNames.Length > 0 Then
					store.DeleteFile(fullFilePath)
				End If
			End If
		Finally
			store.Close()
		End Try
	End Sub
End Class
