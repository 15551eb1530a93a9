Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports mwOpenMetadataManager.FGDCMetadata.DistributionClasses
Imports mwOpenMetadataManagerControls

''' <summary>
''' The Distribution and Metadata Reference panels of the editor, and the digital order dialog,
''' used through their own controls and handlers.
''' </summary>
Public Class DistributionPanelTests
    Implements IDisposable

    ''' <summary>
    ''' Samples are read from the application base folder and copied into mDir before any test edits
    ''' them.
    ''' </summary>
    Private ReadOnly mBase As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' Each test gets its own instance, and so its own random folder.
    ''' </summary>
    Private ReadOnly mDir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(mDir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The forms are listed before they are disposed, because disposing one removes it from
        ' OpenForms; this also leaves no dialog open for the next test's Single().
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            frm.Dispose()
        Next
        Directory.Delete(mDir, True)
    End Sub

    Private Function OpenEditor(ByVal filename As String) As frmEditMetadata
        Dim editor As New frmEditMetadata
        ' The second test passes a path that does not exist yet; Apply later writes it.
        editor.OpenMetadata(filename)
        editor.Show()
        Return editor
    End Function

    ''' <summary>Picks the tree node of a panel, as a user does before using its controls.</summary>
    Private Shared Sub ShowNode(ByVal editor As frmEditMetadata, ByVal name As String)
        ' Find searches nested nodes, and (0) throws if no node has the name.
        editor.trvwCategories.SelectedNode = editor.trvwCategories.Nodes.Find(name, True)(0)
    End Sub

    Private Shared Sub AddItem(ByVal selector As ctrlItemSelector)
        CType(selector.Controls("btnAdd"), Button).PerformClick()
    End Sub

    ''' <summary>Drags the selector's bar to the item at index.</summary>
    Private Shared Sub SelectItem(ByVal selector As ctrlItemSelector, ByVal index As Integer)
        ' The bar is one higher than the index: index 1 is value 2.
        Dim bar As TrackBar = CType(selector.Controls("trkbrMain"), TrackBar)
        bar.Value = index + 1
        ' OnScroll is protected on TrackBar; invoking it raises the Scroll event the selector
        ' handles, which setting Value alone does not.
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {EventArgs.Empty})
    End Sub

    ''' <summary>A mouse click on a radio button: it is checked, then MouseClick is raised.</summary>
    Private Shared Sub ClickRadio(ByVal button As RadioButton)
        ' Both steps are needed: PerformClick goes through Click, while handlers bound to
        ' MouseClick only see the second step.
        button.PerformClick()
        ' A left click at (5,5), inside the button.
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(button, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    Private Shared Function Model(ByVal editor As frmEditMetadata) As MetadataMain
        ' Reads the editor's private _Metadata field by reflection to reach the model the panels
        ' edit; if the field were renamed, GetField would return Nothing and this would throw.
        Return CType(GetType(frmEditMetadata).GetField("_Metadata", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(editor), MetadataMain)
    End Function

    <Fact>
    Public Sub PanelsShowTheFileAndAnOrderEditIsSaved()
        Dim file As String = Path.Combine(mDir, "roads.xml")
        System.IO.File.Copy(Path.Combine(mBase, "roads.shp.xml"), file)
        Dim editor As frmEditMetadata = OpenEditor(file)

        ' On opening, the panel shows the first distribution with its non-digital order.
        Assert.Equal("County Survey Office", editor.txtbxDistGenDistributor.Text)
        Assert.Equal("Printed road atlas", editor.txtbxDistGenResourceDesc.Text)
        Assert.True(editor.rdobtnOrderNonDigital.Checked)
        Assert.Equal("Printed atlas, 40 sheets.", editor.txtbxNonDigital.Text)
        Assert.Equal("25 USD", editor.txtbxOrderFees.Text)
        Assert.Equal("20080401", editor.cmbxSingDistDate.Text)
        Assert.Equal("Jane Mapper", editor.txtbxMetadataContact.Text)
        Assert.Equal("local time", editor.cmbxMetadataTimeConvention.Text)
        Assert.Equal("Unclassified", editor.cmbxMetadataSecClassification.Text)
        Assert.Equal("Biological Data Profile", editor.txtbxProfileName.Text)
        Assert.Equal("http://localhost/profile1.html", editor.txtbxCurrLinkage.Text)

        ShowNode(editor, "tbpgDistribution")
        ' Index 1 is the second distribution, whose order is digital.
        SelectItem(editor.itmslctrCurrDistribution, 1)
        Assert.Equal("John Server", editor.txtbxDistGenDistributor.Text)
        Assert.True(editor.rdobtnOrderDigital.Checked)
        ' The label counts that order's two digital forms.
        Assert.Equal("(2 orders)", editor.lblDigitalCount.Text)
        ' Opening and stepping between items must leave Apply disabled.
        Assert.False(editor.btnApply.Enabled)
        ' A recording format changed in the digital order dialog and then cancelled stays as it was.
        Dim order As StandardOrderProcess = Model(editor).Distributions(1).StandardOrderProcess(0)
        ' The dialog is set up by hand as the editor would do it, and shown with Show so the test
        ' can go on while it is open.
        Dim dialog As New frmDigitalStandardOrder
        dialog.Base = Model(editor)
        dialog.DigitalsParent = order
        ' Digitals is given the order's DigitalOrders; the check after Cancel reads that same list
        ' from the order.
        dialog.Digitals = order.DigitalOrders
        dialog.Show()
        ' Only the format text is changed before Cancel.
        dialog.cmbxRecordingFormats.Text = "UDF"
        dialog.btnCancel.PerformClick()
        ' The chain is the first digital order, its first transfer option and its first offline
        ' transfer, which still holds the loaded format.
        Assert.Equal({"ISO 9660"}, order.DigitalOrders(0).TransferOptions(0).OfflineTransfer(0).RecordingFormats)

        ' The turnaround goes to the second distribution's order, which is current.
        editor.txtbxOrderTurnaround.Text = "Same day"
        ' Stepping between a distribution with a single date and one with a range keeps both.
        ClickRadio(editor.rdobtnDistRangeDateTime)
        ' These dates fill the range that the radio just switched the second distribution to.
        editor.cmbxStartDistDate.Text = "20090101"
        editor.cmbxStopDistDate.Text = "20091231"
        ' Going to 0, then 1, then 0 reloads each distribution into the shared boxes after the
        ' range was typed; the saved file must still hold a single date on the first and the range
        ' on the second.
        SelectItem(editor.itmslctrCurrDistribution, 0)
        SelectItem(editor.itmslctrCurrDistribution, 1)
        SelectItem(editor.itmslctrCurrDistribution, 0)
        editor.btnApply.PerformClick()

        ' An e-mail address alone edited in the metadata contact's dialog is saved on OK.
        ShowNode(editor, "tbpgMetadataGeneral")
        ' A Windows Forms timer ticks on the UI thread while the contact dialog opened by
        ' btnMetadataContact is running, so it can fill and confirm that dialog.
        Dim fill As New Timer With {.Interval = 50}
        AddHandler fill.Tick, Sub()
                                  ' The timer is stopped so the handler runs only once.
                                  fill.Stop()
                                  Dim contact As frmContact = Application.OpenForms.OfType(Of frmContact).Single()
                                  contact.txtbxCurrEmailAddress.Text = "maps@county.example"
                                  ' Only the e-mail address is changed, and OK must save it.
                                  contact.btnOK.PerformClick()
                              End Sub
        fill.Start()
        editor.btnMetadataContact.PerformClick()
        ' OK saves and closes the editor, so the file read next holds every edit above.
        editor.btnOK.PerformClick()

        Dim saved As New MetadataMain
        saved.Load(file)
        Assert.Equal({"maps@county.example"}, saved.Reference.Contact.EmailAddresses)
        Assert.Equal("Same day", saved.Distributions(1).StandardOrderProcess(0).Turnaround)
        ' Single() also shows that the first distribution kept exactly one time period.
        Assert.Equal("20080401", saved.Distributions(0).AvailableTimePeriod.TimePeriods.Single().CalendarDate)
        Assert.Equal({"20090101", "20091231"}, saved.Distributions(1).AvailableTimePeriod.TimePeriods.Select(Function(p) p.CalendarDate))
        ' The two digital orders survive the cancelled dialog and the later edits.
        Assert.Equal(2, saved.Distributions(1).StandardOrderProcess(0).DigitalOrders.Count)
    End Sub

    <Fact>
    Public Sub DistributionsOrdersAndExtensionsBuiltInTheEditorSurviveSaveAndLoad()
        ' new.xml does not exist, so the editor starts empty.
        Dim file As String = Path.Combine(mDir, "new.xml")
        Dim editor As frmEditMetadata = OpenEditor(file)
        ShowNode(editor, "tbpgDistribution")

        ' A distribution with a non-digital order.
        AddItem(editor.itmslctrCurrDistribution)
        editor.txtbxDistGenResourceDesc.Text = "Printed road atlas"
        editor.cmbxSingDistDate.Text = "20080401"
        editor.tbctrlDistribution.SelectedTab = editor.tbpgDistStandardOrder
        ' No order type is clicked for this order, yet it is saved as non-digital.
        AddItem(editor.itmslctrCurrOrder)
        editor.txtbxNonDigital.Text = "Printed atlas, 40 sheets."
        editor.txtbxOrderFees.Text = "25 USD"

        ' A distribution with a digital order whose two digital forms are set in the dialog.
        AddItem(editor.itmslctrCurrDistribution)
        editor.txtbxDistGenResourceDesc.Text = "Downloadable data"
        AddItem(editor.itmslctrCurrOrder)
        ' The radio sets the model's ProcessType at once, which the next lines check in memory.
        ClickRadio(editor.rdobtnOrderDigital)
        editor.txtbxOrderInstructions.Text = "Download from the web site."
        Dim order As StandardOrderProcess = Model(editor).Distributions(1).StandardOrderProcess(0)
        Assert.Equal(OrderProcessType.Digital, order.ProcessType)
        ' The dialog as btnDigitalOrderDetails_Click hands it the order, shown without blocking.
        Dim dialog As New frmDigitalStandardOrder
        dialog.Base = Model(editor)
        dialog.DigitalsParent = order
        dialog.Digitals = order.DigitalOrders
        dialog.Show()
        ' Each add makes the new digital form current, so the format name that follows is stored
        ' on it.
        AddItem(dialog.itmslctrCurrDigitalOrder)
        dialog.cmbxDigitalFormatName.Text = "SHAPE"
        AddItem(dialog.itmslctrCurrDigitalOrder)
        dialog.cmbxDigitalFormatName.Text = "DXF"
        ' Before OK the order's list is still empty, so the dialog's edits reach the order only on
        ' OK.
        Assert.Equal(0, order.DigitalOrders.Count)
        dialog.btnOK.PerformClick()
        ' HasChanged is set once OK has put the two forms on the order.
        Assert.True(dialog.HasChanged)

        ' Metadata reference with two extensions.
        ShowNode(editor, "tbpgMetadataGeneral")
        editor.txtbxMetadataDate.Text = "20240501"
        ' The time convention is chosen by index; the final check shows which text index 2 is
        ' saved as.
        editor.cmbxMetadataTimeConvention.SelectedIndex = 2
        ShowNode(editor, "tbpgMetadataExtensions")
        AddItem(editor.itmslctrCurrMetadataExtension)
        editor.txtbxProfileName.Text = "Biological Data Profile"
        ' The linkage goes to the first extension, which is current; the second extension gets
        ' none.
        AddItem(editor.itmslctrCurrLinkage)
        editor.txtbxCurrLinkage.Text = "http://localhost/profile1.html"
        AddItem(editor.itmslctrCurrMetadataExtension)
        editor.txtbxProfileName.Text = "Shoreline Profile"

        ' Apply writes new.xml for the first time.
        editor.btnApply.PerformClick()

        Dim saved As New MetadataMain
        saved.Load(file)
        Assert.Equal(2, saved.Distributions.Count)
        Dim printed As FGDCMetadata.Distribution = saved.Distributions(0)
        Assert.Equal("Printed road atlas", printed.ResourceDescription)
        Assert.Equal("20080401", printed.AvailableTimePeriod.TimePeriods(0).CalendarDate)
        Assert.Equal(OrderProcessType.NonDigital, printed.StandardOrderProcess.Single().ProcessType)
        Assert.Equal("Printed atlas, 40 sheets.", printed.StandardOrderProcess(0).NonDigitalOrder)
        Assert.Equal("25 USD", printed.StandardOrderProcess(0).Fees)
        Dim download As StandardOrderProcess = saved.Distributions(1).StandardOrderProcess.Single()
        Assert.Equal("Downloadable data", saved.Distributions(1).ResourceDescription)
        Assert.Equal(OrderProcessType.Digital, download.ProcessType)
        Assert.Equal("Download from the web site.", download.OrderingInstructions)
        ' The format names are saved in the order the forms were added in the dialog.
        Assert.Equal({"SHAPE", "DXF"}, download.DigitalOrders.Select(Function(d) d.TransferInformation.FormatName))
        Assert.Equal("20240501", saved.Reference.MetadataDate)
        Assert.Equal("universal time", saved.Reference.TimeConvention)
        Assert.Equal({"Biological Data Profile", "Shoreline Profile"}, saved.Reference.Extensions.Select(Function(x) x.ProfileName))
        ' Only the first extension holds a linkage.
        Assert.Equal({"http://localhost/profile1.html"}, saved.Reference.Extensions(0).OnlineLinkages)
    End Sub

End Class
