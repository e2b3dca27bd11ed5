' Builds five sample reports with the Infragistics Documents reporting library, one for each
' button click on the Main form: an invoice with random line items, a page of the lightweight
' quick elements, a numbered list with a nested bulleted sublist, text in a font loaded from a
' file, and a metafile image. Every handler follows the same sequence. It calls SetupReportInfo
' with a resource title, appends elements to the shared section field, and styles them with the
' shared boldStyle, normalStyle, blueUnderlineStyle or redStyle fields. It then calls
' PublishReport followed by OpenReport. Nearly all visible wording comes from My.Resources, so
' text changes belong in the resource file rather than here.
Imports Infragistics.Documents.Reports.Graphics
Imports Infragistics.Documents.Reports.Report
Imports Infragistics.Documents.Reports.Report.List
Imports Infragistics.Documents.Reports.Report.QuickList
Imports Infragistics.Documents.Reports.Report.QuickTable
Imports Infragistics.Documents.Reports.Report.QuickText
Imports Infragistics.Documents.Reports.Report.Section
Imports Infragistics.Documents.Reports.Report.Table
Imports Infragistics.Documents.Reports.Report.Text

Namespace DocumentExporterGallery.Infragistics.Guidance.Documents

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays out an invoice as a column of boxed texts: company, then customer, then billing and
    ''' shipping side by side. These are followed by a four-column table of 49 random line items and
    ''' a right-aligned grand total computed from those same rows.
    ''' </summary>
    Private Sub Invoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Invoice.Click
        SetupReportInfo(My.Resources.Invoice_Title)

        ' Insert initial invoice entry and format it accordingly
        Dim header As IText
        ' The company, customer, billing and shipping boxes share one look: a 2-unit black border
        ' with the same corner value 10 the table uses, a 5-unit bottom margin and a near-white
        ' (250, 250, 250) background. Change them together to keep the boxes matching.
        header = section.AddText()
        header.Style = boldStyle
        header.Borders = New Borders(New Pen(Colors.Black, 2), 10)
        header.Margins.Bottom = 5
        header.Paddings = New Paddings(5, 5, 5, 10)
        header.Background = New Background(New SolidColorBrush(New Color(250, 250, 250)))
        header.AddContent(My.Resources.Invoice_CompanyName)
        header.AddLineBreak()
        header.AddContent(My.Resources.Invoice_CompanyAddress)
        header.AddLineBreak()
        header.AddContent(My.Resources.Invoice_City)
        header.AddLineBreak()
        header.AddContent(My.Resources.Invoice_Country)
        header.AddLineBreak()
        header.AddContent(My.Resources.Invoice_Web)
        ' The label from resources and this linked run sit on the same line, because no line break
        ' separates them. Only the run passed with blueUnderlineStyle carries the Hyperlink.
        header.AddContent("www.myCompany.com", blueUnderlineStyle, New Hyperlink("http://www.myCompany.com"))
        header.AddLineBreak()
        header.AddContent(My.Resources.Invoice_Email)
        header.AddContent("sales@myCompany.com", blueUnderlineStyle, New Hyperlink("mailto:sales@myCompany.com"))


        ' Insert customer information and format
        Dim customer As IText
        ' Unlike the header box, this box uses normalStyle as its default, and only the first run
        ' is bold, through the style argument passed to AddContent.
        customer = section.AddText()
        customer.Style = normalStyle
        customer.Borders = New Borders(New Pen(Colors.Black, 2), 10)
        customer.Margins.Bottom = 5
        customer.Paddings = New Paddings(5, 5, 5, 10)
        customer.Background = New Background(New SolidColorBrush(New Color(250, 250, 250)))

        customer.AddContent(My.Resources.Invoice_ContactInfo, boldStyle)
        customer.AddLineBreak()
        customer.AddContent(My.Resources.Invoice_Phone)
        customer.AddLineBreak()
        customer.AddContent(My.Resources.Invoice_Fax)
        customer.AddLineBreak()
        customer.AddContent(My.Resources.Invoice_Email)
        customer.AddContent("name@myCustomer.com", blueUnderlineStyle, New Hyperlink("mailto:name@myCustomer.com"))

        ' Add a group to place the billing and shipping texts side by side.
        Dim addressGroup As IGroup
        ' The horizontal layout places the group's children side by side. Billing and shipping
        ' each take RelativeWidth(50), so together they fill the width, and the 5-unit right
        ' margin on each leaves the gap between them.
        addressGroup = section.AddGroup()
        addressGroup.Layout = Global.Infragistics.Documents.Reports.Report.Layout.Horizontal ' Use a horizontal layout so that the texts are displayed side by side (horizontally)

        Dim billing As IText
        billing = addressGroup.AddText
        billing.Style = normalStyle
        billing.Width = New RelativeWidth(50)
        billing.Borders = New Borders(New Pen(Colors.Black, 2), 10)
        billing.Margins.Bottom = 5
        billing.Margins.Right = 5
        billing.Paddings = New Paddings(5, 5, 5, 20)
        billing.Background = New Background(New SolidColorBrush(New Color(250, 250, 250)))

        billing.AddContent(My.Resources.Invoice_BillTo, boldStyle)
        billing.AddLineBreak()
        billing.AddContent(My.Resources.Invoice_Address)
        billing.AddLineBreak()
        billing.AddContent(My.Resources.Invoice_Name)
        billing.AddLineBreak()

        Dim shipping As IText
        shipping = addressGroup.AddText
        shipping.Style = normalStyle
        shipping.Width = New RelativeWidth(50)
        shipping.Borders = New Borders(New Pen(Colors.Black, 2), 10)
        shipping.Margins.Bottom = 5
        shipping.Margins.Right = 5
        shipping.Paddings = New Paddings(5, 5, 5, 20)
        shipping.Background = New Background(New SolidColorBrush(New Color(250, 250, 250)))

        shipping.AddContent(My.Resources.Invoice_ShipTo, boldStyle)
        shipping.AddLineBreak()
        shipping.AddContent(My.Resources.Invoice_Address)
        shipping.AddLineBreak()
        shipping.AddContent(My.Resources.Invoice_Name)


        ' Add table to the section
        Dim invoiceTable As ITable
        invoiceTable = section.AddTable()
        ' The second Borders argument is the corner radius. The next two lines reset the bottom
        ' corners to 0, so only the top corners stay rounded, matching the 10-radius TopLeft and
        ' TopRight corners given to the first and last header cells.
        invoiceTable.Borders = New Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black, 10)
        invoiceTable.Borders.Corners.BottomLeft.Radius = 0
        invoiceTable.Borders.Corners.BottomRight.Radius = 0
        ' With Repeat set, the header row is drawn again wherever the table continues onto another
        ' page.
        invoiceTable.Header.Repeat = True

        ' Column widths are relative: 10, 60, 15 and 15 add up to 100. Every data row below
        ' repeats the same four widths in the same order, so a column change must be made in both
        ' the header cell and the row cell.
        Dim column1Header As ITableCell = invoiceTable.Header.AddCell()
        column1Header.Width = New RelativeWidth(10)
        column1Header.Borders = New Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black)
        column1Header.Borders.Corners.TopLeft = New Corner(Global.Infragistics.Documents.Reports.Graphics.Pens.Black, 10)
        column1Header.Paddings.All = 5
        column1Header.Background = New Background(New SolidColorBrush(New Color(250, 250, 250)))
        column1Header.Alignment.Vertical = Alignment.Middle

        Dim text As IText = column1Header.AddText()
        text.Style = boldStyle
        text.AddContent(My.Resources.Invoice_Quantity)
        text.Alignment = TextAlignment.Center

        Dim column2Header As ITableCell = invoiceTable.Header.AddCell()
        column2Header.Width = New RelativeWidth(60)
        column2Header.Borders = New Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black)
        column2Header.Paddings.All = 5
        column2Header.Background = New Background(New SolidColorBrush(New Color(250, 250, 250)))
        column2Header.Alignment.Vertical = Alignment.Middle

        text = column2Header.AddText()
        text.Style = boldStyle
        text.AddContent(My.Resources.Invoice_TitleLiteral)

        Dim column3Header As ITableCell = invoiceTable.Header.AddCell()
        column3Header.Width = New RelativeWidth(15)
        column3Header.Borders = New Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black)
        column3Header.Paddings.All = 5
        column3Header.Background = New Background(New SolidColorBrush(New Color(250, 250, 250)))
        column3Header.Alignment.Vertical = Alignment.Middle

        text = column3Header.AddText()
        text.Style = boldStyle
        text.AddContent(My.Resources.Invoice_UnitPrice)

        Dim column4Header As ITableCell = invoiceTable.Header.AddCell()
        column4Header.Width = New RelativeWidth(15)
        column4Header.Borders = New Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black)
        column4Header.Borders.Corners.TopRight = New Corner(Global.Infragistics.Documents.Reports.Graphics.Pens.Black, 10)
        column4Header.Paddings.All = 5
        column4Header.Background = New Background(New SolidColorBrush(New Color(250, 250, 250)))
        column4Header.Alignment.Vertical = Alignment.Middle

        text = column4Header.AddText()
        text.Style = boldStyle
        text.AddContent(My.Resources.Invoice_TotalPrice)

        ' One Random serves the whole invoice. The quantity from Next(5) + 1 ranges from 1 to 5.
        ' The unit price is a whole part from 0 to 499 plus cents from 0.00 to 0.99. For example,
        ' Next(500) = 123 and Next(100) = 45 give 123.45, and with quantity 3 the line total is
        ' 370.35.
        Dim rnd As New Random()
        Dim quantity As Decimal = rnd.Next(5) + 1
        Dim unitPrice As Decimal = rnd.Next(500) + CDec(rnd.Next(100)) / 100
        Dim totalPrice As Decimal = unitPrice * quantity
        ' The running total starts at the first row's totalPrice because values are drawn one row
        ' ahead of the loop. Each pass prints the current values, then, except on the last pass,
        ' draws the next row's values and adds their total. The grand total is therefore exactly
        ' the sum of the 49 printed totals.
        Dim invoiceTotal As Decimal = totalPrice

        ' Running 1 To 50 - 1 takes i from 1 to 49, giving 49 rows. The same i also numbers the
        ' item names, from Shared_Item followed by "1" through "49".
        For i As Integer = 1 To 50 - 1
            ' Add rows to table
            Dim row As ITableRow = invoiceTable.AddRow()

            Dim cellC1 As ITableCell = row.AddCell()
            cellC1.Width = New RelativeWidth(10)
            cellC1.Borders = New Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black)
            cellC1.Paddings.All = 5
            cellC1.Alignment.Vertical = Alignment.Middle

            Dim TextC1 As IText = cellC1.AddText()
            TextC1.Style = normalStyle
            TextC1.AddContent(quantity.ToString())
            TextC1.Alignment = TextAlignment.Center

            Dim cellC2 As ITableCell = row.AddCell()
            cellC2.Width = New RelativeWidth(60)
            cellC2.Borders = New Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black)
            cellC2.Paddings.All = 5
            cellC2.Alignment.Vertical = Alignment.Middle

            Dim TextC2 As IText = cellC2.AddText()
            TextC2.Style = normalStyle
            TextC2.AddContent(My.Resources.Shared_Item + i.ToString())

            Dim cellC3 As ITableCell = row.AddCell()
            cellC3.Width = New RelativeWidth(15)
            cellC3.Borders = New Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black)
            cellC3.Paddings.All = 5
            cellC3.Alignment.Vertical = Alignment.Middle

            Dim TextC3 As IText = cellC3.AddText()
            TextC3.Style = normalStyle
            ' The "#,#0.00" format adds group separators and always two decimals, so 1234.5 prints
            ' as 1,234.50, with separator characters following the current culture.
            TextC3.AddContent(unitPrice.ToString("#,#0.00"))
            TextC3.Alignment = TextAlignment.Right

            Dim cellC4 As ITableCell = row.AddCell()
            cellC4.Width = New RelativeWidth(15)
            cellC4.Borders = New Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black)
            cellC4.Paddings.All = 5
            cellC4.Alignment.Vertical = Alignment.Middle

            Dim TextC4 As IText = cellC4.AddText()
            TextC4.Style = normalStyle
            TextC4.AddContent(totalPrice.ToString("#,#0.00"))
            TextC4.Alignment = TextAlignment.Right
            ' This block is skipped on the last pass (i = 49), so no 50th set of values is drawn
            ' and added to invoiceTotal without a row to show it.
            If i < 50 - 1 Then
                ' This is just for calculation
                quantity = rnd.Next(5) + 1
                unitPrice = rnd.Next(500) + CDec(rnd.Next(100)) / 100
                totalPrice = quantity * unitPrice

                ' Accumulate total price
                invoiceTotal = invoiceTotal + totalPrice
            End If
        Next

        ' add InvoiceTotal    
        Dim InvoiceTotalInfo As IText = section.AddText()
        InvoiceTotalInfo.Style = boldStyle
        InvoiceTotalInfo.Margins.Top = 5
        InvoiceTotalInfo.Alignment = TextAlignment.Right

        InvoiceTotalInfo.AddContent(My.Resources.Invoice_Total)
        ' The grand total uses the same two-decimal format, wrapped by the currency symbol and the
        ' currency string from resources.
        InvoiceTotalInfo.AddContent(My.Resources.Shared_CurrencySymbol + invoiceTotal.ToString("#,#0.00") + My.Resources.Shared_CurrencyString)

        ' Publishing comes only after every element has been added, and OpenReport follows it; all
        ' handlers in this class keep this order.
        PublishReport()

        OpenReport()
    End Sub

    ''' <summary>
    ''' Uses the quick elements, which take a Font directly instead of a Style object. The page
    ''' holds captions, an image, a three-item list and a two-column table.
    ''' </summary>
    Private Sub LightweightElements_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LightweightElements.Click
        ' This sample showcases the QuickText, QuickList and QuickTable elements. The 
        ' quick elements are light-weight, simplified reporting elements which do not support
        ' many of the advanced features in the Document Library.
        SetupReportInfo(My.Resources.LightweightElements_Title)


        ' Add a QuickText element as a header.
        Dim header As IQuickText
        ' Each caption is a QuickText with a 14-point font in the resource font name. The later
        ' captions also get a 20-unit top margin to separate them from the element above.
        header = section.AddQuickText(My.Resources.LightweightElements_QuickImage)
        header.Font = New Font(My.Resources.Shared_FontName, 14)
        ' The image path here is made by trimming StartupPath with _binSuffix and appending
        ' Resources\image.jpg. The table's image cell uses the same expression, while the font and
        ' metafile handlers build their paths with Path.Combine instead.
        header.Margins.Bottom = 5

        ' Add a quick image
        section.AddQuickImage(New Image(Application.StartupPath.TrimEnd(_binSuffix) + "Resources\image.jpg"))

        ' Add the list header
        Dim listHeader As IQuickText = section.AddQuickText(My.Resources.LightweightElements_QuickList)
        listHeader.Font = New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 14)
        listHeader.Margins.Top = 20
        listHeader.Margins.Bottom = 5

        ' Add a QuickList element with items
        Dim quickList As IQuickList = section.AddQuickList()
        quickList.AddItem(My.Resources.LightweightElements_ListItem + " 1")
        quickList.AddItem(My.Resources.LightweightElements_ListItem + " 2")
        quickList.AddItem(My.Resources.LightweightElements_ListItem + " 3")

        ' Add the table header
        Dim tableHeader As IQuickText = section.AddQuickText(My.Resources.LightweightElements_QuickTable)
        tableHeader.Font = New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 14)
        tableHeader.Margins.Top = 20
        tableHeader.Margins.Bottom = 5

        ' Add the quick table element
        Dim quickTable As IQuickTable
        quickTable = section.AddQuickTable()
        quickTable.Borders = New Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black)
        quickTable.Background = New Background(Global.Infragistics.Documents.Reports.Graphics.Brushes.Gold)

        ' Add 2 columns
        quickTable.AddColumn(100)
        ' These two widths, 100 and 200, define the columns the cells fill. Row 1 puts one cell in
        ' each column, and row 2 uses a single cell with ColSpan 2 to cover both.
        quickTable.AddColumn(200)

        ' Add a row to the table
        Dim row As IQuickTableRow = quickTable.AddRow()

        ' Add a text cell to the row and specify a custom font
        Dim cell As ITextCell = row.AddCell(My.Resources.Shared_Row + " 1 " + My.Resources.Shared_Row + " 1")
        cell.Font = New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 12)
        cell.Borders = New Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black)
        cell.Paddings.All = 5

        ' An image can also be added to the table as content 
        Dim img As IImageCell = row.AddCell(New Image(Application.StartupPath.TrimEnd(_binSuffix) + "Resources\image.jpg"))
        ' AddCell returns a text cell for string content and an image cell for an Image. Each cell
        ' carries its own border, padding and background, so this Lavender background overrides
        ' the table's Gold only inside this cell.
        img.Borders = New Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black)
        img.Background = New Background(Global.Infragistics.Documents.Reports.Graphics.Brushes.Lavender)
        img.Paddings.All = 5

        row = quickTable.AddRow()
        ' The two vbLf characters put a blank line between the row label and the lorem text inside
        ' one cell.
        cell = row.AddCell(My.Resources.Shared_Row + " 2 " + My.Resources.Shared_Row + " 1" + vbLf + vbLf + My.Resources.Shared_LoremIpsum1 + My.Resources.Shared_LoremIpsum2)
        cell.Font = New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 12)
        cell.Borders = New Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black)
        cell.Paddings.All = 5
        cell.Alignment.Horizontal = Alignment.Near
        ' Each cell can span columns. In this example, the second row in the table spans 2 columns
        cell.ColSpan = 2

        Dim dividerCell As ITextCell = quickTable.Divider.AddCell(My.Resources.LightweightElements_DividerText)
        dividerCell.Font = New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 12)
        dividerCell.Brush = Global.Infragistics.Documents.Reports.Graphics.Brushes.Black

        ' Render the report
        PublishReport()

        OpenReport()
    End Sub

    ''' <summary>
    ''' Builds one numbered list of five items. The third item holds a disc-bulleted sublist of
    ''' three items, so the sublist appears between items 3 and 4.
    ''' </summary>
    Private Sub List_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List.Click
        ' This sample showcases the List element which supports bulleted and numbered formatting.
        SetupReportInfo(My.Resources.List_Title)

        ' Add an intro paragraph
        Dim paragraph As IText = section.AddText()
        paragraph.Style = normalStyle
        paragraph.Margins.Bottom = 5
        paragraph.AddContent(My.Resources.List_List)

        ' Create a numbered list element
        Dim bulletList As IList = section.AddList()
        bulletList.Interval = 5
        bulletList.Paddings.Vertical = 5
        ' Numeric bullets with the template "{0}." render as "1.", "2." and so on. The sublist
        ' below uses Disc bullets with redStyle, so only its markers are red, while the item text
        ' stays in normalStyle.
        bulletList.Bullets.Type = BulletType.Numeric
        bulletList.Bullets.Template = "{0}."
        bulletList.Bullets.Style = normalStyle
        ' The sublist repeats these Interval, padding, Indent and OffsetX values; change them as a
        ' pair to keep both levels spaced alike.
        bulletList.Bullets.Indent = 40
        bulletList.Bullets.OffsetX = 25

        ' Add 3 items and 3 sub items too
        Dim text1 As IText = bulletList.AddItem().AddText()
        text1.Style = normalStyle
        text1.AddContent(My.Resources.Shared_ListItem)
        Dim text2 As IText = bulletList.AddItem().AddText()
        text2.Style = normalStyle
        text2.AddContent(My.Resources.Shared_ListItem)
        Dim item3 As IListItem = bulletList.AddItem()
        Dim text3 As IText = item3.AddText()
        text3.Style = normalStyle
        text3.AddContent(My.Resources.Shared_ListItem)

        ' Let's add a sub list
        Dim subList As IList = item3.AddList()
        ' Because AddList is called on item3 rather than on the section, this list is nested under
        ' the third item, after its text.
        subList.Interval = 5
        subList.Paddings.Vertical = 5
        subList.Bullets.Type = BulletType.Disc
        subList.Bullets.Style = redStyle
        subList.Bullets.Indent = 40
        subList.Bullets.OffsetX = 25

        Dim subtext1 As IText = subList.AddItem().AddText()
        subtext1.Style = normalStyle
        subtext1.AddContent(My.Resources.Shared_SublistItem)
        Dim subText2 As IText = subList.AddItem().AddText()
        subText2.Style = normalStyle
        subText2.AddContent(My.Resources.Shared_SublistItem)
        Dim subText3 As IText = subList.AddItem().AddText()
        subText3.Style = normalStyle
        subText3.AddContent(My.Resources.Shared_SublistItem)

        ' Add a few more items to the list
        Dim text4 As IText = bulletList.AddItem().AddText()
        ' These items are added to bulletList after the sublist, so they continue the outer list
        ' as items 4 and 5.
        text4.Style = normalStyle
        text4.AddContent(My.Resources.Shared_ListItem)
        Dim text5 As IText = bulletList.AddItem().AddText()
        text5.Style = normalStyle
        text5.AddContent(My.Resources.Shared_ListItem)

        PublishReport()

        OpenReport()
    End Sub


    ''' <summary>
    ''' Shows text in a font given by file. The Font takes the family name "Gill Sans", size 50,
    ''' Bold and the path to font.ttf, and the Style pairs it with a DarkTurquoise brush.
    ''' </summary>
    Private Sub LocalFonts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocalFonts.Click
        ' This sample showcases how a non-installed font can be used in a document.
        SetupReportInfo(My.Resources.LocalFonts_Title)

        ' Define a style that uses the "Gill Sans" font, with a font file path given for lookup.
        Dim style As Global.Infragistics.Documents.Reports.Report.Text.Style
        ' The font file path is built from Application.StartupPath, going up one folder to
        ' Resources, so the working directory does not change which file is found.
        style = New Global.Infragistics.Documents.Reports.Report.Text.Style(New Global.Infragistics.Documents.Reports.Graphics.Font("Gill Sans", 50, Global.Infragistics.Documents.Reports.Graphics.FontStyle.Bold, System.IO.Path.Combine(Application.StartupPath, "../Resources/font.ttf")), Global.Infragistics.Documents.Reports.Graphics.Brushes.DarkTurquoise)
        ' An empty text element receives the style. The description itself goes through
        ' AddContentToReport with the same style variable, so both use one Style instance.
        section.AddText().Style = style

        AddContentToReport(My.Resources.LocalFonts_Description, style)


        PublishReport()

        OpenReport()
    End Sub

    ''' <summary>
    ''' Adds a caption and a WMF image at a fixed width of 300, then publishes and opens the report.
    ''' Like the font path, the metafile path is built from StartupPath.
    ''' </summary>
    Private Sub MetafileImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetafileImage.Click

        ' This sample highlights the support for metafile images in the Document Library
        SetupReportInfo(My.Resources.MetafileImage_Title)

        ' Introduce the metafile
        Dim caption As IText = section.AddText
        caption.Style = normalStyle
        caption.Margins.Bottom = 5
        caption.AddContent(My.Resources.MetafileImage_Metafile)

        ' Add the metafile image to the section with a fixed width.
        Dim wmf As IMetafile = section.AddMetafile(New Metafile(System.IO.Path.Combine(Application.StartupPath, "../Resources/image.wmf")))
        ' FixedWidth(300) is an absolute width, unlike the RelativeWidth shares used in the
        ' invoice, so the image is not sized as a share of the available width.
        wmf.Width = New FixedWidth(300)

        ' Publish the file
        PublishReport()

        ' OpenReport runs only after PublishReport has produced the report, as in every handler
        ' here.
        OpenReport()
    End Sub
End Class

End Namespace
