Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

''' <summary>
''' Opens a record written here in the viewer and uses its views and printing.
''' </summary>
Public Class MetadataViewerTests
    Implements IDisposable

    Private Const Title As String = "Lake Shores"
    Private Const Abstract As String = "Shore lines of the county lakes."

    ''' <summary>
    ''' Each test instance gets its own directory under the temp path, created in New and deleted
    ''' with everything in it in Dispose, so tests never share a record or a copy.
    ''' </summary>
    Private ReadOnly mDir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly mFile As String = Path.Combine(mDir, "lakes.shp.xml")
    ''' <summary>
    ''' The viewer writes this copy beside the record when a stylesheet view is picked; the tests
    ''' read its instructions and expect it gone once the viewer closes.
    ''' </summary>
    Private ReadOnly mCopy As String = Path.Combine(mDir, "lakes.shp_tempStyleSheet.xml")
    Private mViewer As frmViewMetadata

    Public Sub New()
        Directory.CreateDirectory(mDir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' mViewer is only set once OpenViewer has run; the viewer is disposed before the recursive
        ' delete removes the record and any copy still in the directory.
        If mViewer IsNot Nothing Then mViewer.Dispose()
        Directory.Delete(mDir, True)
    End Sub

    ''' <summary>
    ''' The instruction goes between the XML declaration and the root element, so a test can pass an
    ''' xml-stylesheet instruction or an empty string for none; the box is west -90.5, east -89.75,
    ''' north 39.9, south 39.25.
    ''' </summary>
    Private Sub WriteRecord(ByVal instruction As String)
        File.WriteAllText(mFile, "<?xml version=""1.0"" encoding=""UTF-8""?>" & vbLf & instruction &
            "<metadata><idinfo><citation><citeinfo><title>" & Title & "</title></citeinfo></citation>" &
            "<descript><abstract>" & Abstract & "</abstract></descript>" &
            "<spdom><bounding><westbc>-90.5</westbc><eastbc>-89.75</eastbc><northbc>39.9</northbc>" &
            "<southbc>39.25</southbc></bounding></spdom></idinfo></metadata>")
    End Sub

    Private Sub OpenViewer(ByVal filename As String)
        mViewer = New frmViewMetadata
        mViewer.CurrentFilename = filename
        mViewer.Show()
        ' DoEvents handles the messages queued by Show before the test reads or clicks the form's
        ' controls.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The copy is loaded afresh on each call, and the XPath, evaluated from the document node,
    ''' returns only top-level xml-stylesheet instructions.
    ''' </summary>
    Private Function StylesheetInstructions() As XmlNodeList
        Dim doc As New XmlDocument
        doc.Load(mCopy)
        Return doc.SelectNodes("processing-instruction('xml-stylesheet')")
    End Function

    <Fact>
    Public Sub RawTextAndBoundingBoxViewsShowTheFile()
        WriteRecord("")
        OpenViewer(mFile)

        Assert.True(mViewer.txtMain.Visible)
        Assert.Contains("<abstract>" & Abstract & "</abstract>", mViewer.txtMain.Text)
        Assert.True(mViewer.FormatToolStripMenuItem.Enabled)

        ' The bounding box view hides the text box, disables Format and shows the four bounds as
        ' label text in the order west, east, north, south.
        mViewer.AsBoundingBoxToolStripMenuItem.PerformClick()
        Assert.False(mViewer.txtMain.Visible)
        Assert.True(mViewer.panelBoundingBox.Visible)
        Assert.False(mViewer.FormatToolStripMenuItem.Enabled)
        Assert.Equal({"-90.5", "-89.75", "39.9", "39.25"},
            {mViewer.lblBoundWest.Text, mViewer.lblBoundEast.Text, mViewer.lblBoundNorth.Text, mViewer.lblBoundSouth.Text})

        mViewer.AsRawTextToolStripMenuItem.PerformClick()
        Assert.True(mViewer.txtMain.Visible)
        Assert.False(mViewer.panelBoundingBox.Visible)
    End Sub

    <Theory>
    <InlineData("FGDCDefaultToolStripMenuItem", "fgdc.xsl")>
    <InlineData("FGDCClassicToolStripMenuItem", "fgdc_classic.xsl")>
    <InlineData("FGDCFAQToolStripMenuItem", "fgdc_faq.xsl")>
    <InlineData("FGDCESRIToolStripMenuItem", "fgdc_esri.xsl")>
    <InlineData("FGDCGeographyNetworkToolStripMenuItem", "fgdc_geography_network.xsl")>
    Public Sub EachStylesheetViewWritesACopyThatTurnsTheFileIntoHtml(ByVal item As String, ByVal stylesheet As String)
        WriteRecord("")
        OpenViewer(mFile)

        ' The item is found by its Name in the Stylesheet drop-down, so the first InlineData value
        ' must match a menu item's Name exactly.
        mViewer.AsStylesheetToolStripMenuItem.DropDownItems(item).PerformClick()

        Dim instructions As XmlNodeList = StylesheetInstructions()
        Assert.Equal(1, instructions.Count)
        ' The expected href is an absolute path, for example the base directory joined with
        ' stylesheets and fgdc_esri.xsl.
        Dim href As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "stylesheets", stylesheet)
        Assert.Equal("type=""text/xsl"" href=""" & href & """", instructions(0).Value)

        ' Running the named stylesheet over the copy checks that the copy still holds the record,
        ' with title and abstract reaching the HTML.
        Dim xslt As New Xsl.XslCompiledTransform
        xslt.Load(href)
        Dim html As New StringWriter
        xslt.Transform(mCopy, Nothing, html)
        Assert.StartsWith("<html>", html.ToString)
        Assert.Contains(Title, html.ToString)
        Assert.Contains(Abstract, html.ToString)

        mViewer.Close()
        Assert.False(File.Exists(mCopy))
        Assert.True(File.Exists(mFile))
    End Sub

    <Fact>
    Public Sub AStylesheetInstructionInTheFileIsReplacedInTheCopy()
        ' The record already names old.xsl, so the copy must replace that instruction rather than
        ' add a second one.
        WriteRecord("<?xml-stylesheet type=""text/xsl"" href=""old.xsl""?>")
        OpenViewer(mFile)

        mViewer.FGDCDefaultToolStripMenuItem.PerformClick()
        Dim instructions As XmlNodeList = StylesheetInstructions()
        Assert.Equal(1, instructions.Count)
        Assert.EndsWith("fgdc.xsl""", instructions(0).Value)

        ' The XML tree is the browser's own view of a document with no stylesheet.
        mViewer.AsXMLTreeToolStripMenuItem.PerformClick()
        Assert.Equal(0, StylesheetInstructions().Count)
        Assert.True(mViewer.XMLBrowser.Visible)
    End Sub

    <Fact>
    Public Sub ViewsBeforeAnyFileIsOpenShowABlankPage()
        ' With an empty filename the tree and stylesheet views must still run and leave the
        ' browser visible.
        OpenViewer("")

        mViewer.AsXMLTreeToolStripMenuItem.PerformClick()
        Assert.True(mViewer.AsXMLTreeToolStripMenuItem.Checked)
        mViewer.FGDCClassicToolStripMenuItem.PerformClick()
        Assert.True(mViewer.XMLBrowser.Visible)
    End Sub

    ''' <summary>
    ''' Prints onto a page-sized image as a printer is handed pages: without an installed printer
    ''' Mono's PrintDocument.Print refuses to start, whatever the print controller.
    ''' </summary>
    Private Class PagePrinter
        Inherits PrintDocument

        ''' <summary>
        ''' Calls OnPrintPage as Print would, each time with a new Graphics on one 850 by 1100
        ''' bitmap, an 8.5 by 11 inch page in hundredths of an inch with one-inch margins, until
        ''' HasMorePages is cleared or 1000 pages are reached.
        ''' </summary>
        Public Function PrintPages() As Integer
            Dim page As New Bitmap(850, 1100)
            Dim args As PrintPageEventArgs
            Dim pages As Integer = 0
            Do
                args = New PrintPageEventArgs(Graphics.FromImage(page), New Rectangle(100, 100, 650, 900),
                    New Rectangle(0, 0, 850, 1100), Nothing)
                OnPrintPage(args)
                pages += 1
            Loop While args.HasMorePages And pages < 1000
            Return pages
        End Function
    End Class

    <Fact>
    Public Sub PrintingGivesTheTextPageByPage()
        Dim printer As New PagePrinter
        OpenViewer(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "roads.shp.xml"))
        mViewer.PrintDocument1 = printer

        ' The margins are 900 hundredths of an inch high: 648 points.
        Dim linesPerPage As Integer = CInt(Math.Floor(648 / mViewer.txtMain.Font.GetHeight(72)))
        Dim lines As Integer = mViewer.txtMain.Lines.Length
        Dim pages As Integer = printer.PrintPages()
        ' Full pages give the lower bound: for example 120 lines at 54 lines per page give
        ' Ceiling(2.22) = 3 pages; the upper bound allows one page per line.
        Assert.InRange(pages, CInt(Math.Ceiling(lines / linesPerPage)), lines)
        ' A second print starts again from the top.
        Assert.Equal(pages, printer.PrintPages())

        ' The job is named after the file.
        Dim cancel As New Timer With {.Interval = 50}
        ' The Page Setup click is expected to block in a modal dialog, so 50 ms after it starts
        ' the timer stops itself and closes the last form in OpenForms.
        AddHandler cancel.Tick, Sub()
                                    cancel.Stop()
                                    Application.OpenForms.OfType(Of Form).Last().Close()
                                End Sub
        cancel.Start()
        mViewer.PageSetupToolStripMenuItem.PerformClick()
        ' Only the file name, without its directory, is expected as the job name.
        Assert.Equal("roads.shp.xml", printer.DocumentName)
    End Sub

End Class
