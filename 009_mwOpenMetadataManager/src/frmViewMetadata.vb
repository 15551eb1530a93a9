Imports MapWinGIS
Imports MapWinInterfaces

''' <summary>
''' Shows one metadata file in one of three surfaces: the text box, the browser or the bounding box
''' panel. Only one of them is visible at a time.
''' </summary>
Public Class frmViewMetadata

    'Declare view type enumeration
    Private Enum ViewAsType
        ''' <summary>
        ''' Each value matches one View menu item in SetViewTypeMenuChecks. Only AsText enables the
        ''' Format menu.
        ''' </summary>
        AsText = 0
        AsTree = 1
        AsBounding = 2
        AsFGDCDefault = 3
        AsFGDCClassic = 4
        AsFGDC_ESRI = 5
        AsFGDC_FAQ = 6
        AsFGDCGeogNetwork = 7
        AsImportStylesheet = 8
    End Enum

    'Declare internal variables
    Private _Metadata As New FGDCMetadata.MetadataMain
    ''' <summary>
    ''' Path of the last stylesheet copy written. The name depends only on the current file, so
    ''' repeated views of one file reuse it. It is deleted when the form closes.
    ''' </summary>
    Private _CurrTempFilename As String = ""
    Private _CurrFilename As String = ""
    ''' <summary>
    ''' Starts as AsText, the zero value, which matches the text box being visible in the designer.
    ''' </summary>
    Private _CurrViewAsType As ViewAsType
    ''' <summary>
    ''' How much of the text the pages printed so far hold.
    ''' </summary>
    Private _PrintedChars As Integer

    'Declare public properties
    Public Property Metadata() As FGDCMetadata.MetadataMain
        Get
            Return _Metadata
        End Get
        Set(ByVal value As FGDCMetadata.MetadataMain)
            ' Nothing is accepted here. LoadMetadata then creates a fresh object, and
            ' PopulateBoundingBox shows a message instead of coordinates.
            _Metadata = value
        End Set
    End Property
    Public Property CurrentFilename() As String
        Get
            Return _CurrFilename
        End Get
        Set(ByVal value As String)
            ' Shown loads this path, so it must be set before the form is shown to be loaded
            ' automatically.
            _CurrFilename = value
        End Set
    End Property

    'Define methods for the class
    Private Sub LoadMetadata(ByVal Filename As String)

        'If the filename is empty
        If Filename = "" Then Exit Sub

        'Load the metadata
        If _Metadata Is Nothing Then
            ' Recreated because the Metadata property may have been set to Nothing.
            _Metadata = New FGDCMetadata.MetadataMain
        End If
        _Metadata.Load(Filename)

        'Populate the textbox
        txtMain.Text = _Metadata.ToString
        ' Every load returns to the text view, whatever view was active before.
        txtMain.Visible = True
        XMLBrowser.Visible = False
        panelBoundingBox.Visible = False

        'Set the menu items
        _CurrViewAsType = ViewAsType.AsText
        SetViewTypeMenuChecks()

    End Sub
    ''' <summary>
    ''' Each item compares against a single value, so exactly one view item is checked. Format is
    ''' enabled only in the text view because font, colour and word wrap change txtMain alone.
    ''' </summary>
    Private Sub SetViewTypeMenuChecks()

        'Update the format menu control
        FormatToolStripMenuItem.Enabled = (_CurrViewAsType = ViewAsType.AsText)

        'Iterate through the menu items
        AsRawTextToolStripMenuItem.Checked = (_CurrViewAsType = ViewAsType.AsText)
        AsXMLTreeToolStripMenuItem.Checked = (_CurrViewAsType = ViewAsType.AsTree)
        AsBoundingBoxToolStripMenuItem.Checked = (_CurrViewAsType = ViewAsType.AsBounding)
        UserdefinedStylesheetToolStripMenuItem.Checked = (_CurrViewAsType = ViewAsType.AsImportStylesheet)
        FGDCDefaultToolStripMenuItem.Checked = (_CurrViewAsType = ViewAsType.AsFGDCDefault)
        FGDCClassicToolStripMenuItem.Checked = (_CurrViewAsType = ViewAsType.AsFGDCClassic)
        FGDCFAQToolStripMenuItem.Checked = (_CurrViewAsType = ViewAsType.AsFGDC_FAQ)
        FGDCESRIToolStripMenuItem.Checked = (_CurrViewAsType = ViewAsType.AsFGDC_ESRI)
        FGDCGeographyNetworkToolStripMenuItem.Checked = (_CurrViewAsType = ViewAsType.AsFGDCGeogNetwork)

    End Sub
    ''' <summary>
    ''' Writes a copy of the current file that carries an xml-stylesheet instruction pointing at
    ''' StyleSheetPath, and returns the copy's path. The copy sits beside the source, so that folder
    ''' must be writable. For example, C:\data\roads.shp.xml gives
    ''' C:\data\roads.shp_tempStyleSheet.xml. Any earlier copy is deleted first because File.Copy
    ''' throws when the target already exists. An empty StyleSheetPath, as for the XML tree, leaves
    ''' the copy with no instruction, so the browser shows the document as a tree.
    ''' </summary>
    Private Function GetTempCopyWithStyleSheet(ByVal StyleSheetPath As String) As String

        'Declare method variables
        Dim XMLDoc As System.Xml.XmlDocument
        Dim procNode As System.Xml.XmlNode
        Dim existNode As System.Xml.XmlNode
        ' Stays empty when no file is open. That empty value is recorded, and a blank page is
        ' returned.
        Dim TempFilename As String = ""

        'If the current filename is set
        If _CurrFilename <> "" Then

            'Create a temporary filename
            TempFilename = System.IO.Path.GetDirectoryName(_CurrFilename) & System.IO.Path.DirectorySeparatorChar & _
                System.IO.Path.GetFileNameWithoutExtension(_CurrFilename) & "_tempStyleSheet.xml"

            'If that file exists
            If System.IO.File.Exists(TempFilename) Then System.IO.File.Delete(TempFilename)

            'Copy the file
            System.IO.File.Copy(_CurrFilename, TempFilename)

            'Create a new XML document object
            XMLDoc = New System.Xml.XmlDocument
            ' With no resolver, loading does not fetch external DTDs or entities named in the
            ' file.
            XMLDoc.XmlResolver = Nothing
            ' The instruction is added to the copy only, so the user's file is never rewritten.
            XMLDoc.Load(TempFilename)

            'Create a stylesheet processing instruction
            procNode = XMLDoc.CreateProcessingInstruction("xml-stylesheet", "type=""text/xsl"" href=""" & StyleSheetPath & """")

            'See if the processing instruction exists
            existNode = XMLDoc.SelectSingleNode("processing-instruction('xml-stylesheet')")

            'With no stylesheet, any instruction in the file is removed
            If StyleSheetPath = "" Then
                If existNode IsNot Nothing Then XMLDoc.RemoveChild(existNode)

                'If it does not exist it needs to be inserted
            ElseIf existNode Is Nothing Then

                'Add the stylesheet
                XMLDoc.InsertAfter(procNode, XMLDoc.FirstChild)

                'Else the node needs to be replaced
            Else
                ' Replacing rather than adding keeps a single stylesheet instruction in the copy.
                XMLDoc.ReplaceChild(procNode, existNode)
            End If

            'Write the temp file
            XMLDoc.Save(TempFilename)

        End If

        'Set the base filename
        _CurrTempFilename = TempFilename

        'Return the temp filename
        If TempFilename = "" Then Return "about:blank"
        Return TempFilename

    End Function
    ''' <summary>
    ''' Fills the four edge labels from the loaded metadata.
    ''' </summary>
    Private Sub PopulateBoundingBox()

        'If the metadata is nothing
        If _Metadata Is Nothing Then
            lblBoundWest.Text = "No metadata loaded"
            lblBoundEast.Text = ""
            lblBoundNorth.Text = ""
            lblBoundSouth.Text = ""
        Else
            ' These values overwrite the West, East, North and South captions set in the designer.
            lblBoundWest.Text = _Metadata.Identification.SpatialDomain.BoundingCoordinates.WestBounding
            lblBoundEast.Text = _Metadata.Identification.SpatialDomain.BoundingCoordinates.EastBounding
            lblBoundNorth.Text = _Metadata.Identification.SpatialDomain.BoundingCoordinates.NorthBounding
            lblBoundSouth.Text = _Metadata.Identification.SpatialDomain.BoundingCoordinates.SouthBounding
        End If

    End Sub

    'Define event handlers
    Private Sub frmViewMetadata_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Declare method variables
        Dim assy As Reflection.Assembly
        ' Each built-in stylesheet item is enabled only if its file exists in a stylesheets folder
        ' beside this assembly, for example <assembly folder>\stylesheets\fgdc.xsl. The check runs
        ' once, at load.
        Dim filepath As String

        'Get the path to the current assembly
        assy = System.Reflection.Assembly.GetAssembly(Me.GetType)

        'Build the path to the stylesheet
        filepath = System.IO.Path.GetDirectoryName(assy.Location) & _
            System.IO.Path.DirectorySeparatorChar & "stylesheets" & System.IO.Path.DirectorySeparatorChar & "fgdc.xsl"

        'Enable the menu item if the stylesheet exists
        FGDCDefaultToolStripMenuItem.Enabled = System.IO.File.Exists(filepath)

        'Build the path to the stylesheet
        filepath = System.IO.Path.GetDirectoryName(assy.Location) & _
            System.IO.Path.DirectorySeparatorChar & "stylesheets" & System.IO.Path.DirectorySeparatorChar & "fgdc_classic.xsl"

        'Enable the menu item if the stylesheet exists
        FGDCClassicToolStripMenuItem.Enabled = System.IO.File.Exists(filepath)

        'Build the path to the stylesheet
        filepath = System.IO.Path.GetDirectoryName(assy.Location) & _
            System.IO.Path.DirectorySeparatorChar & "stylesheets" & System.IO.Path.DirectorySeparatorChar & "fgdc_faq.xsl"

        'Enable the menu item if the stylesheet exists
        FGDCFAQToolStripMenuItem.Enabled = System.IO.File.Exists(filepath)

        'Build the path to the stylesheet
        filepath = System.IO.Path.GetDirectoryName(assy.Location) & _
            System.IO.Path.DirectorySeparatorChar & "stylesheets" & System.IO.Path.DirectorySeparatorChar & "fgdc_esri.xsl"

        'Enable the menu item if the stylesheet exists
        FGDCESRIToolStripMenuItem.Enabled = System.IO.File.Exists(filepath)

        'Build the path to the stylesheet
        filepath = System.IO.Path.GetDirectoryName(assy.Location) & _
            System.IO.Path.DirectorySeparatorChar & "stylesheets" & System.IO.Path.DirectorySeparatorChar & "fgdc_geography_network.xsl"

        'Enable the menu item if the stylesheet exists
        FGDCGeographyNetworkToolStripMenuItem.Enabled = System.IO.File.Exists(filepath)

    End Sub
    ''' <summary>
    ''' An empty CurrentFilename leaves the text box blank, because LoadMetadata returns at once.
    ''' </summary>
    Private Sub frmViewMetadata_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        'Populate the view
        LoadMetadata(_CurrFilename)

    End Sub
    ''' <summary>
    ''' File.Delete does not throw when the file is already gone. Only the most recently recorded
    ''' copy is removed here.
    ''' </summary>
    Private Sub frmViewMetadata_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'Delete the current temp file
        If _CurrTempFilename <> "" Then System.IO.File.Delete(_CurrTempFilename)

    End Sub
    ''' <summary>
    ''' The dialog starts in the selected layer's folder only when layers exist and CurrentLayer is
    ''' not -1.
    ''' </summary>
    Private Sub OpenXMLMetadataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenXMLMetadataToolStripMenuItem.Click

        'Declare method variables
        Dim dlgOpen As New System.Windows.Forms.OpenFileDialog

        'Set the properties of the file dialog
        With dlgOpen

            'Set the file filter
            .Filter = "XML Metadata File (*.xml)|*.xml"

            'If the current layer is set
            If g_MapWin.Layers.NumLayers > 0 And g_MapWin.Layers.CurrentLayer <> -1 Then

                'Set the initial directory to the layer directory
                .InitialDirectory = System.IO.Path.GetDirectoryName(g_MapWin.Layers.Item(g_MapWin.Layers.CurrentLayer).FileName)

            End If

        End With

        'Show the dialog
        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK Then

            'Store the current filename
            _CurrFilename = dlgOpen.FileName

            'Load the metadata
            LoadMetadata(_CurrFilename)

        End If

    End Sub
    ''' <summary>
    ''' The metadata for a layer is expected at the layer's full path plus .xml.
    ''' </summary>
    Private Sub OpenGISMetadataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenGISMetadataToolStripMenuItem.Click

        'Declare method variables
        Dim dlgOpen As New System.Windows.Forms.OpenFileDialog
        Dim shpFile As New Shapefile
        Dim grdFile As New Grid
        Dim filepath As String
        Dim metadataFilename As String

        'Set the properties of the file dialog
        With dlgOpen
            ' Two dialog filter strings are joined with a bar to form one filter list.
            .Filter = shpFile.CdlgFilter & "|" & grdFile.CdlgFilter
        End With

        'Show the dialog
        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK Then

            'Get the filepath
            filepath = dlgOpen.FileName
            ' For example, roads.shp becomes roads.shp.xml.
            metadataFilename = filepath & ".xml"

            'Check to see if that metadata file exists
            If System.IO.File.Exists(metadataFilename) Then

                'Store the current filename
                _CurrFilename = metadataFilename

                'Load the metadata
                LoadMetadata(_CurrFilename)

            Else

                'Ask the user whether to create it
                If MsgBox("No metadata file exists for that layer, would you like to create one?", MsgBoxStyle.YesNo, "Open Metadata Manager") = MsgBoxResult.Yes Then

                    'Store the current filename
                    _CurrFilename = metadataFilename

                    'Load the metadata
                    LoadMetadata(_CurrFilename)

                End If

            End If

        End If

    End Sub
    Private Sub PageSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSetupToolStripMenuItem.Click

        'Declare method variables
        Dim dlgSetup As New System.Windows.Forms.PageSetupDialog

        'Set the properties of the print document
        PrintDocument1.DocumentName = System.IO.Path.GetFileName(_CurrFilename)

        'Set the document of the dialog box
        dlgSetup.Document = PrintDocument1

        'Show the dialog
        dlgSetup.ShowDialog()

    End Sub
    Private Sub PrintPageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPageToolStripMenuItem.Click

        'Declare method variables
        Dim dlgPrint As New System.Windows.Forms.PrintDialog

        'Set the properties of the dialog
        dlgPrint.AllowPrintToFile = True

        'Set the properties of the print document
        PrintDocument1.DocumentName = System.IO.Path.GetFileName(_CurrFilename)

        'Set the document of the dialog box
        dlgPrint.Document = PrintDocument1

        'Show the dialog - if they select ok, then print it
        If dlgPrint.ShowDialog() = Windows.Forms.DialogResult.OK Then PrintDocument1.Print()

    End Sub
    ''' <summary>
    ''' Prints as much of the text as fits the page's margins in the text box's font, and asks for
    ''' another page while text remains.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        'Declare method variables
        Dim charsOnPage As Integer
        Dim linesOnPage As Integer
        Dim area As RectangleF

        'Work in points, from margins in hundredths of an inch: Mono's PostScript output places
        'text in points whatever the page unit
        e.Graphics.PageUnit = GraphicsUnit.Point
        area = New RectangleF(e.MarginBounds.X * 0.72F, e.MarginBounds.Y * 0.72F, _
            e.MarginBounds.Width * 0.72F, e.MarginBounds.Height * 0.72F)

        'Measure the rest of the text against the page
        e.Graphics.MeasureString(txtMain.Text.Substring(_PrintedChars), txtMain.Font, area.Size, _
            StringFormat.GenericTypographic, charsOnPage, linesOnPage)

        'Print the part that fits
        e.Graphics.DrawString(txtMain.Text.Substring(_PrintedChars, charsOnPage), txtMain.Font, Brushes.Black, _
            area, StringFormat.GenericTypographic)

        'Move on, and start from the top again once the last page is printed
        _PrintedChars += charsOnPage
        e.HasMorePages = _PrintedChars < txtMain.Text.Length
        If Not e.HasMorePages Then _PrintedChars = 0

    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click

        'Exit the form
        Me.Close()

    End Sub
    Private Sub AsRawTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AsRawTextToolStripMenuItem.Click

        'Display the textbox
        txtMain.Visible = True
        XMLBrowser.Visible = False
        panelBoundingBox.Visible = False

        'Set the current view type
        _CurrViewAsType = ViewAsType.AsText

        'Set the view menu items
        SetViewTypeMenuChecks()

    End Sub
    ''' <summary>
    ''' The empty path leaves no stylesheet instruction in the copy.
    ''' </summary>
    Private Sub AsXMLTreeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AsXMLTreeToolStripMenuItem.Click

        'Display the browser
        txtMain.Visible = False
        panelBoundingBox.Visible = False

        'Browse to the URL
        XMLBrowser.Url = New System.Uri(GetTempCopyWithStyleSheet(""))
        ' The Url is set before the browser is shown, so the previous page is not displayed first.
        XMLBrowser.Visible = True

        'Set the current view type
        _CurrViewAsType = ViewAsType.AsTree

        'Set the view menu items
        SetViewTypeMenuChecks()

    End Sub
    ''' <summary>
    ''' The labels are refilled on every click, so they follow whichever file was loaded last.
    ''' </summary>
    Private Sub AsBoundingBoxToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AsBoundingBoxToolStripMenuItem.Click

        'Hide the textbox and the browser
        txtMain.Visible = False
        XMLBrowser.Visible = False

        'Populate the bounding box
        PopulateBoundingBox()

        'Show the panel
        panelBoundingBox.Visible = True

        'Set the current view type
        _CurrViewAsType = ViewAsType.AsBounding

        'Set the view menu items
        SetViewTypeMenuChecks()

    End Sub
    ''' <summary>
    ''' Cancelling the dialog leaves the current view unchanged. The chosen path is written as the
    ''' href of the copy.
    ''' </summary>
    Private Sub UserdefinedStylesheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserdefinedStylesheetToolStripMenuItem.Click

        'Declare method variables
        Dim dlgOpen As New System.Windows.Forms.OpenFileDialog

        'Set the file filter
        dlgOpen.Filter = "XML Stylesheet File (*.xsl)|*.xsl"

        'Display the dialog
        If (dlgOpen.ShowDialog() = Windows.Forms.DialogResult.OK) Then

            'Load it into the document
            panelBoundingBox.Visible = False
            txtMain.Visible = False
            XMLBrowser.Url = New System.Uri(GetTempCopyWithStyleSheet(dlgOpen.FileName))
            XMLBrowser.Visible = True

            'Set the current view type
            _CurrViewAsType = ViewAsType.AsImportStylesheet

            'Set the view menu items
            SetViewTypeMenuChecks()

        End If

    End Sub
    ''' <summary>
    ''' The five built-in stylesheet handlers differ only in file name and view type. Their paths
    ''' must match the ones checked in frmViewMetadata_Load, or an enabled item will point at a
    ''' different file.
    ''' </summary>
    Private Sub FGDCDefaultToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FGDCDefaultToolStripMenuItem.Click

        'Declare method variables
        Dim assy As Reflection.Assembly
        Dim filepath As String

        'Get the path to the current assembly
        assy = System.Reflection.Assembly.GetAssembly(Me.GetType)

        'Build the path to the stylesheet
        filepath = System.IO.Path.GetDirectoryName(assy.Location) & _
            System.IO.Path.DirectorySeparatorChar & "stylesheets" & System.IO.Path.DirectorySeparatorChar & "fgdc.xsl"

        'Load it into the document
        panelBoundingBox.Visible = False
        txtMain.Visible = False
        XMLBrowser.Url = New System.Uri(GetTempCopyWithStyleSheet(filepath))
        XMLBrowser.Visible = True

        'Set the current view type
        _CurrViewAsType = ViewAsType.AsFGDCDefault

        'Set the view menu items
        SetViewTypeMenuChecks()

    End Sub
    Private Sub FGDCClassicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FGDCClassicToolStripMenuItem.Click

        'Declare method variables
        Dim assy As Reflection.Assembly
        Dim filepath As String

        'Get the path to the current assembly
        assy = System.Reflection.Assembly.GetAssembly(Me.GetType)

        'Build the path to the stylesheet
        filepath = System.IO.Path.GetDirectoryName(assy.Location) & _
            System.IO.Path.DirectorySeparatorChar & "stylesheets" & System.IO.Path.DirectorySeparatorChar & "fgdc_classic.xsl"

        'Load it into the document
        panelBoundingBox.Visible = False
        txtMain.Visible = False
        XMLBrowser.Url = New System.Uri(GetTempCopyWithStyleSheet(filepath))
        XMLBrowser.Visible = True

        'Set the current view type
        _CurrViewAsType = ViewAsType.AsFGDCClassic

        'Set the view menu items
        SetViewTypeMenuChecks()

    End Sub
    Private Sub FGDCFAQToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FGDCFAQToolStripMenuItem.Click

        'Declare method variables
        Dim assy As Reflection.Assembly
        Dim filepath As String

        'Get the path to the current assembly
        assy = System.Reflection.Assembly.GetAssembly(Me.GetType)

        'Build the path to the stylesheet
        filepath = System.IO.Path.GetDirectoryName(assy.Location) & _
            System.IO.Path.DirectorySeparatorChar & "stylesheets" & System.IO.Path.DirectorySeparatorChar & "fgdc_faq.xsl"

        'Load it into the document
        panelBoundingBox.Visible = False
        txtMain.Visible = False
        XMLBrowser.Url = New System.Uri(GetTempCopyWithStyleSheet(filepath))
        XMLBrowser.Visible = True

        'Set the current view type
        _CurrViewAsType = ViewAsType.AsFGDC_FAQ

        'Set the view menu items
        SetViewTypeMenuChecks()

    End Sub
    Private Sub FGDCESRIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FGDCESRIToolStripMenuItem.Click

        'Declare method variables
        Dim assy As Reflection.Assembly
        Dim filepath As String

        'Get the path to the current assembly
        assy = System.Reflection.Assembly.GetAssembly(Me.GetType)

        'Build the path to the stylesheet
        filepath = System.IO.Path.GetDirectoryName(assy.Location) & _
            System.IO.Path.DirectorySeparatorChar & "stylesheets" & System.IO.Path.DirectorySeparatorChar & "fgdc_esri.xsl"

        'Load it into the document
        panelBoundingBox.Visible = False
        txtMain.Visible = False
        XMLBrowser.Url = New System.Uri(GetTempCopyWithStyleSheet(filepath))
        XMLBrowser.Visible = True

        'Set the current view type
        _CurrViewAsType = ViewAsType.AsFGDC_ESRI

        'Set the view menu items
        SetViewTypeMenuChecks()

    End Sub
    Private Sub FGDCGeographyNetworkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FGDCGeographyNetworkToolStripMenuItem.Click

        'Declare method variables
        Dim assy As Reflection.Assembly
        Dim filepath As String

        'Get the path to the current assembly
        assy = System.Reflection.Assembly.GetAssembly(Me.GetType)

        'Build the path to the stylesheet
        filepath = System.IO.Path.GetDirectoryName(assy.Location) & _
            System.IO.Path.DirectorySeparatorChar & "stylesheets" & System.IO.Path.DirectorySeparatorChar & "fgdc_geography_network.xsl"

        'Load it into the document
        panelBoundingBox.Visible = False
        txtMain.Visible = False
        XMLBrowser.Url = New System.Uri(GetTempCopyWithStyleSheet(filepath))
        XMLBrowser.Visible = True

        'Set the current view type
        _CurrViewAsType = ViewAsType.AsFGDCGeogNetwork

        'Set the view menu items
        SetViewTypeMenuChecks()

    End Sub
    ''' <summary>
    ''' The menu check is set together with WordWrap so the two never disagree. Both start as True.
    ''' </summary>
    Private Sub WordWrapToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WordWrapToolStripMenuItem.Click

        'Toggle the word wrap function
        If txtMain.WordWrap Then
            txtMain.WordWrap = False
            WordWrapToolStripMenuItem.Checked = False
        Else
            txtMain.WordWrap = True
            WordWrapToolStripMenuItem.Checked = True
        End If

    End Sub
    ''' <summary>
    ''' Only txtMain is changed. The browser views keep their own rendering.
    ''' </summary>
    Private Sub FontToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontToolStripMenuItem.Click

        'Declare method variables
        Dim fontDlg As New FontDialog

        'Set the initial font of the dialog
        fontDlg.Font = txtMain.Font

        'Show the dialog
        If fontDlg.ShowDialog = Windows.Forms.DialogResult.OK Then txtMain.Font = fontDlg.Font

    End Sub
    ''' <summary>
    ''' Only the text colour of txtMain is changed. The background is left as it is.
    ''' </summary>
    Private Sub ColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorToolStripMenuItem.Click

        'Declare method variables
        Dim colorDlg As New ColorDialog

        'Set the initial color of the dialog
        colorDlg.Color = txtMain.ForeColor

        'Show the dialog
        If colorDlg.ShowDialog = Windows.Forms.DialogResult.OK Then txtMain.ForeColor = colorDlg.Color

    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click

        'Declare method variables
        Dim dlg As New frmAboutBox

        'Show the dialog
        dlg.ShowDialog()

    End Sub

End Class
