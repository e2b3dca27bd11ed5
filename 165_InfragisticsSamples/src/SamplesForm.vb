' Builds a grid sample that shows car brands with two child bands of models under each brand. The
' constructor wires the Load and InitializeLayout handlers. On load, an optional style library is
' applied, the form captions and code-viewer paths are set from resources, and a hierarchical data
' source is built from generated cars. That source is then bound to the grid.
Public Partial Class SamplesForm

   Public Sub New()

      ' This call is required by the designer.
      Me.InitializeComponent()

      ' Add any initialization after the InitializeComponent() call.
      AddHandler Me.Load, AddressOf SamplesForm_Load
      AddHandler Me.UltraGrid1.InitializeLayout, AddressOf UltraGrid1_InitializeLayout

   End Sub

   Private Sub SamplesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

      ' The theme resource may be absent; when it returns Nothing the style step is skipped and
      ' the Using block still closes any stream it got.
      Using theme As System.IO.Stream = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
         If theme IsNot Nothing Then
            Infragistics.Win.AppStyling.StyleManager.Load(theme)
         End If
      End Using
      Me.InitializeForm()
      Me.InitializeData()
   End Sub

   Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
      e.Layout.BandExpansionIndicators = CType(1, Infragistics.Win.UltraWinGrid.BandExpansionIndicators)
   End Sub


   ''' <summary>
   ''' Initialize form controls
   ''' </summary>
   Public Sub InitializeForm()
      ' Set sample title
      Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
      FormManager.LoadImagesFor(Me, Me.SplitterTop, Nothing, Nothing)
      ' initialize sample description section
      Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
      Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
      Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
      Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
   End Sub

   Private Sub InitializeData()
      Dim cars = Extension.Models.CarsSales.GenerateCars()
      Me.UltraDataSource1.Band.Columns.Add("Brand", GetType(String))

      ' Both child bands share the same schema; their creation order fixes their indexes 0 and 1
      ' in GetChildRows below.
      Dim childBandA = Me.UltraDataSource1.Band.ChildBands.Add("ModelA")
      childBandA.Columns.Add("Model", GetType(String))
      childBandA.Columns.Add("Year", GetType(Integer))

      Dim childBandB = Me.UltraDataSource1.Band.ChildBands.Add("ModelB")
      childBandB.Columns.Add("Model", GetType(String))
      childBandB.Columns.Add("Year", GetType(Integer))

      For Each brand In {"Audi", "Ford", "Peugeot", "Toyota"}
         Me.UltraDataSource1.Rows.Add(brand)
      Next

      Dim e As IEnumerator = cars.GetEnumerator()
      ' The enumerator is advanced once before the loop so Current already holds the first car
      ' when the first child row is added.
      e.MoveNext()

      ' Each brand takes six consecutive cars: the first brand gets cars 1–3 under ModelA and 4–6
      ' under ModelB, the next brand gets 7–12, and so on, using 24 cars for four brands.
      For Each row As Infragistics.Win.UltraWinDataSource.UltraDataRow In Me.UltraDataSource1.Rows
         For i As Integer = 0 To 2
            Dim car = DirectCast(e.Current, Extension.Models.Car)
            row.GetChildRows(0).Add(car.Model, car.Year)
            e.MoveNext()
         Next

         For i As Integer = 0 To 2
            Dim car = DirectCast(e.Current, Extension.Models.Car)
            row.GetChildRows(1).Add(car.Model, car.Year)
            e.MoveNext()
         Next
      Next

      ' Binding happens last, after every band and row has been filled.
      Me.UltraGrid1.DataSource = Me.UltraDataSource1
   End Sub

End Class
