Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports mwOpenMetadataManagerControls

''' <summary>
''' The editor's Data Quality panels, used through their own controls and handlers: edits are
''' applied, and the saved file is read back with a new MetadataMain.
''' </summary>
Public Class DataQualityPanelTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so each test gets its own random
    ''' folder under the temp path and never sees another test's record file.
    ''' </summary>
    Private ReadOnly mDir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' The constructor does not create this file; only the test that copies the roads sample over
    ''' it starts from existing content.
    ''' </summary>
    Private ReadOnly mFile As String = Path.Combine(mDir, "roads.xml")

    Public Sub New()
        ' The folder must exist before the editor saves into it or a sample is copied there.
        Directory.CreateDirectory(mDir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The forms are copied to a list first because disposing a form removes it from
        ' Application.OpenForms, and changing that collection while walking it would throw; this
        ' also closes every editor and dialog a test left open, so a later OfType(...).Single()
        ' finds only its own form.
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            frm.Dispose()
        Next
        ' The recursive delete removes the saved record and any copied sample once every form is
        ' gone.
        Directory.Delete(mDir, True)
    End Sub

    ''' <summary>
    ''' Opens mFile (a new record when it does not exist) and picks the tree node of TabPage.
    ''' </summary>
    Private Function OpenEditor(ByVal TabPage As String) As frmEditMetadata
        Dim editor As New frmEditMetadata
        editor.OpenMetadata(mFile)
        editor.Show()
        ' Nodes.Find with True searches nested nodes by Name, and (0) throws if no node has that
        ' name; selecting the node is what brings the panel into view.
        editor.trvwCategories.SelectedNode = editor.trvwCategories.Nodes.Find(TabPage, True)(0)
        Return editor
    End Function

    Private Function Saved() As DataQuality
        ' A separate MetadataMain reads the file from disk, so the assertions check what Apply
        ' wrote and not the editor's model in memory.
        Dim m As New MetadataMain
        m.Load(mFile)
        Return m.DataQuality
    End Function

    Private Shared Sub AddItem(ByVal Selector As ctrlItemSelector)
        ' The add button is found by its control name and clicked, so the selector's own handler
        ' creates the new item.
        CType(Selector.Controls("btnAdd"), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Drags the selector's bar to the item at Index.
    ''' </summary>
    Private Shared Sub SelectItem(ByVal Selector As ctrlItemSelector, ByVal Index As Integer)
        ' Track bar values are one higher than the item index: item 1 is bar value 2.
        Dim bar As TrackBar = Selector.Controls("trkbrMain")
        bar.Value = Index + 1
        ' Setting Value does not raise Scroll, so the protected OnScroll is invoked to raise the
        ' event the selector reacts to.
        Raise(bar, "OnScroll", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The time period's radio buttons answer a click of the mouse only.
    ''' </summary>
    Private Shared Sub MouseClick(ByVal Radio As RadioButton)
        ' One left click at (0,0); only MouseClick is raised and Checked is not set here, so any
        ' change the panel makes comes from its MouseClick handler.
        Raise(Radio, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    Private Shared Sub Raise(ByVal Target As Control, ByVal Method As String, ByVal e As EventArgs)
        ' GetMethod on the control's runtime type also finds inherited protected instance methods,
        ' here OnScroll of TrackBar and OnMouseClick of Control; e is passed as the single
        ' argument.
        Target.GetType().GetMethod(Method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {e})
    End Sub

    <Fact>
    Public Sub AReportAndTheAccuracyItemsAreSavedAndFillThePanelsAgain()
        ' No file is copied, so this test starts from an empty record.
        Dim editor As frmEditMetadata = OpenEditor("tbpgConsistencyReport")
        editor.txtbxLogicalConsistency.Text = "All lines meet."

        ' The node changes within the same editor; the consistency text typed before the switch
        ' must still be saved.
        editor.trvwCategories.SelectedNode = editor.trvwCategories.Nodes.Find("tbpgPositionalAccuracy", True)(0)
        editor.txtbxHorizontalAccuracyReport.Text = "Against survey points."
        ' Each pass adds an item and then fills the boxes, which now belong to that new item,
        ' giving the values "1" and "2" in that order.
        For i As Integer = 1 To 2
            AddItem(editor.itmslctrCurrHorizAccuracyAssessment)
            editor.txtbxHorizontalValue.Text = CStr(i)
            editor.txtbxHorizontalExplanation.Text = "Horizontal " & i
        Next
        ' The vertical boxes are on another tab page, which is selected first as a user would.
        editor.tbctrlPositionalAccuracy.SelectedTab = editor.tbpgVertical
        editor.txtbxVerticalAccuracyReport.Text = "From the county DEM."
        For i As Integer = 1 To 2
            AddItem(editor.itmslctrCurrVertAccuracyAssessment)
            ' i * 10 gives "10" and "20", which keeps them apart from the horizontal values.
            editor.txtbxVerticalValue.Text = CStr(i * 10)
            editor.txtbxVerticalExplanation.Text = "Vertical " & i
        Next
        ' Apply writes mFile but leaves this editor open; Dispose closes it later.
        editor.btnApply.PerformClick()

        With Saved()
            Assert.Equal("All lines meet.", .ConsistencyReport)
            Assert.Equal("Against survey points.", .PositionalAccuracy.HorizontalAccuracy.HorizontalAccuracy)
            ' Assert.Equal on sequences compares element by element, so the items must be saved in
            ' the order they were added.
            Assert.Equal({"1", "2"}, .PositionalAccuracy.HorizontalAccuracy.QuantHorizontalAccuracyList.Select(Function(a) a.Value))
            Assert.Equal({"Horizontal 1", "Horizontal 2"}, .PositionalAccuracy.HorizontalAccuracy.QuantHorizontalAccuracyList.Select(Function(a) a.Explanation))
            Assert.Equal("From the county DEM.", .PositionalAccuracy.VerticalAccuracy.VerticalAccuracy)
            Assert.Equal({"10", "20"}, .PositionalAccuracy.VerticalAccuracy.QuantVerticalAccuracyList.Select(Function(a) a.Value))
            Assert.Equal({"Vertical 1", "Vertical 2"}, .PositionalAccuracy.VerticalAccuracy.QuantVerticalAccuracyList.Select(Function(a) a.Explanation))
        End With

        ' A second editor reads the saved file while the first is still open.
        editor = OpenEditor("tbpgPositionalAccuracy")
        ' The consistency box is filled even though the editor was opened on another node.
        Assert.Equal("All lines meet.", editor.txtbxLogicalConsistency.Text)
        ' Index 1 is the second vertical item, whose value was saved as "20".
        SelectItem(editor.itmslctrCurrVertAccuracyAssessment, 1)
        Assert.Equal("20", editor.txtbxVerticalValue.Text)
        ' The horizontal boxes show their first item without any selection.
        Assert.Equal("Horizontal 1", editor.txtbxHorizontalExplanation.Text)
        ' Loading and moving between items must not mark the record as changed.
        Assert.False(editor.btnApply.Enabled)
    End Sub

    <Fact>
    Public Sub TwoSourcesAndTwoProcessStepsAreSaved()
        Dim editor As frmEditMetadata = OpenEditor("tbpgLineage")
        ' The source boxes are only used once a source exists; every box filled before the next
        ' add belongs to this first source.
        AddItem(editor.itmslctrCurrLineageSource)
        editor.txtbxSourceScaleDenominator.Text = "24000"
        editor.cmbxSourceMediaType.Text = "paper"
        editor.txtbxCitationAbbreviation.Text = "QUAD"
        editor.txtbxSourceContribution.Text = "Road lines"
        editor.tbctrlSourceInfo.SelectedTab = editor.tbpgSourceTimePeriod
        editor.cmbxSourceCurrentnessReference.Text = "publication date"
        ' The single-date choice and its date go with the first source.
        MouseClick(editor.rdobtnSourceSingDateTime)
        editor.cmbxSourceSingDate.Text = "1998"

        ' After this add the boxes show the second source, and the first source's values stay with
        ' the first source, as the checks below confirm.
        AddItem(editor.itmslctrCurrLineageSource)
        editor.txtbxCitationAbbreviation.Text = "INDEX"
        editor.cmbxSourceCurrentnessReference.Text = "ground condition"
        MouseClick(editor.rdobtnSourceRangeDateTime)
        ' The range panel appears only through the radio's click handler.
        Assert.True(editor.pnlSourceRangeDateTime.Visible)
        editor.cmbxSourceStartDate.Text = "20070101"
        editor.cmbxSourceStopDate.Text = "20071231"
        ' The stop time is stored on the second time period, which is checked below as
        ' TimePeriods(1).TimeOfDay.
        editor.cmbxSourceStopTime.Text = "1200"

        editor.tbctrlLineage.SelectedTab = editor.tbpgProcessStep
        ' The used and produced abbreviation selectors act on the process step that is current
        ' when they are used.
        AddItem(editor.itmslctrCurrProcessStep)
        editor.txtbxProcDescription.Text = "Digitized."
        editor.cmbxLineageProcessDate.Text = "2007"
        AddItem(editor.itmslctrCurrUsedCitationAbbrev)
        editor.txtbxCurrUsedCitationAbbreviation.Text = "QUAD"
        AddItem(editor.itmslctrCurrProcessStep)
        editor.txtbxProcDescription.Text = "Named."
        AddItem(editor.itmslctrCurrProducedCitationAbbrev)
        editor.txtbxCurrProducedCitationAbbreviation.Text = "ROADS"
        ' A new contact's dialog shows Person checked; a person typed there is kept.
        Dim fill As New Timer With {.Interval = 50}
        ' This is a Windows Forms timer, so it ticks on the UI thread once the contact dialog runs
        ' its message loop, filling and confirming the dialog while the editor's button click is
        ' still in progress.
        AddHandler fill.Tick, Sub()
                                  ' The timer is stopped first so the handler runs only once; a
                                  ' second tick would find no dialog, and Single() would throw.
                                  fill.Stop()
                                  ' Single() throws unless exactly one contact dialog is open.
                                  Dim dialog As frmContact = Application.OpenForms.OfType(Of frmContact).Single()
                                  dialog.txtbxPerson.Text = "Xena Yard"
                                  ' OK closes the dialog, so the editor's click can return.
                                  dialog.btnOK.PerformClick()
                              End Sub
        fill.Start()
        editor.btnProcContactDetails.PerformClick()
        ' The person typed in the dialog is shown in the editor's contact box.
        Assert.Equal("Xena Yard", editor.txtbxProcContact.Text)
        ' After Apply the record counts as unchanged, so the check below shows that the time box
        ' alone marks it changed again.
        editor.btnApply.PerformClick()

        ' A process step's own boxes mark the record changed too.
        editor.cmbxLineageProcessTime.Text = "0900"
        ' The time is stored on the second step, which is still current.
        Assert.True(editor.btnApply.Enabled)
        editor.btnApply.PerformClick()

        Dim lineage As DataQualityClasses.Lineage = Saved().Lineage
        Assert.Equal(2, lineage.SourceInformationList.Count)
        With lineage.SourceInformationList(0)
            Assert.Equal("24000", .ScaleDenominator)
            Assert.Equal("paper", .TypeOfSourceMedia)
            Assert.Equal("QUAD", .CitationAbbreviation)
            Assert.Equal("Road lines", .Contribution)
            Assert.Equal("publication date", .SourceTimePeriod.Currentness)
            ' Single() also checks that a single date is saved as exactly one time period.
            Assert.Equal("1998", .SourceTimePeriod.TimePeriodInfo.TimePeriods.Single().CalendarDate)
        End With
        With lineage.SourceInformationList(1)
            Assert.Equal("INDEX", .CitationAbbreviation)
            Assert.Equal("ground condition", .SourceTimePeriod.Currentness)
            ' A range is saved as two time periods, the start and then the stop.
            Assert.Equal({"20070101", "20071231"}, .SourceTimePeriod.TimePeriodInfo.TimePeriods.Select(Function(p) p.CalendarDate))
            Assert.Equal("1200", .SourceTimePeriod.TimePeriodInfo.TimePeriods(1).TimeOfDay)
        End With
        Assert.Equal(2, lineage.ProcessStepList.Count)
        With lineage.ProcessStepList(0)
            Assert.Equal("Digitized.", .ProcessDecription)
            Assert.Equal("2007", .ProcessDate)
            ' Only the first step has a used abbreviation; the produced abbreviation belongs to
            ' the second step.
            Assert.Equal({"QUAD"}, .UsedCitationAbbreviations)
        End With
        With lineage.ProcessStepList(1)
            Assert.Equal("Named.", .ProcessDecription)
            Assert.Equal("0900", .ProcessTime)
            Assert.Equal({"ROADS"}, .ProducedCitationAbbreviations)
            Assert.Equal("Xena Yard", .ProcessContact.Person)
        End With
    End Sub

    <Fact>
    Public Sub EachLoadedSourceAndStepShowsItsOwnDatesAndContact()
        ' The sample is copied from the test output folder, so only the copy is edited.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "roads.shp.xml"), mFile)
        Dim editor As frmEditMetadata = OpenEditor("tbpgLineage")
        ' On opening, the panel shows the first source.
        Assert.Equal("Springfield East Quadrangle", editor.txtbxSourceCitationTitle.Text)
        Assert.Equal("publication date", editor.cmbxSourceCurrentnessReference.Text)
        Assert.Equal("1998", editor.cmbxSourceSingDate.Text)
        Assert.Equal("Jane Mapper", editor.txtbxProcContact.Text)

        ' The second source uses multiple dates, so the multiple-date radio is checked and its
        ' first date is shown.
        SelectItem(editor.itmslctrCurrLineageSource, 1)
        Assert.True(editor.rdobtnSourceMultDateTime.Checked)
        Assert.Equal("20070115", editor.cmbxSourceMultDate.Text)
        ' The multiple-date selector moves within the current source to its second date and time.
        SelectItem(editor.itmslctrCurrLineageMultDateTime, 1)
        Assert.Equal("1200", editor.cmbxSourceMultTime.Text)

        ' The second step has no contact, so the first step's is no longer shown.
        SelectItem(editor.itmslctrCurrProcessStep, 1)
        Assert.Equal("Attached names from the street index.", editor.txtbxProcDescription.Text)
        Assert.Equal("", editor.txtbxProcContact.Text)
        ' Moving between items is not counted as an edit.
        Assert.False(editor.btnApply.Enabled)
    End Sub

End Class
