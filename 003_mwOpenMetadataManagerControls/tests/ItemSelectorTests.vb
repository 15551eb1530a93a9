''' <summary>
''' Drives a ctrlItemSelector through its child buttons and track bar, then checks the count label,
''' SelectedIndex and the events in the order they were raised. The constructor records the three
''' events in mEvents. xUnit builds a new instance for each test, so every test starts with a fresh
''' selector and an empty list.
''' </summary>
Public Class ItemSelectorTests

    Private ReadOnly mSelector As New ctrlItemSelector
    Private ReadOnly mEvents As New List(Of String)

    Public Sub New()
        AddHandler mSelector.ItemSelected, Sub(i) mEvents.Add("ItemSelected " & i)
        AddHandler mSelector.ItemAdded, Sub() mEvents.Add("ItemAdded")
        AddHandler mSelector.ItemDeleted, Sub(i) mEvents.Add("ItemDeleted " & i)
    End Sub

    Private Sub Click(ByVal aButton As String)
        CType(mSelector.Controls(aButton), Button).PerformClick()
    End Sub

    Private ReadOnly Property Label() As String
        Get
            Return mSelector.Controls("lblCount").Text
        End Get
    End Property

    <Fact>
    Public Sub AddSelectsTheNewLastItem()
        mSelector.Maximum = 2
        Click("btnAdd")

        ' Maximum 2 holds two items; adding makes a third, which is selected as index 2 and shown
        ' 1-based as 3.
        Assert.Equal("(3 of 3)", Label)
        Assert.Equal(2, mSelector.SelectedIndex)
        Assert.Equal({"ItemAdded", "ItemSelected 2"}, mEvents)
    End Sub

    <Fact>
    Public Sub AddToAnEmptyListGivesOneItem()
        mSelector.Maximum = 0
        Assert.Equal("(0 of 0)", Label)
        Click("btnAdd")

        Assert.Equal("(1 of 1)", Label)
        Assert.Equal({"ItemAdded", "ItemSelected 0"}, mEvents)
    End Sub

    <Fact>
    Public Sub DeleteReportsTheDeletedIndexAndGoesBackToTheFirst()
        mSelector.Maximum = 3
        ' Value is 1-based: 3 is the third item, which ItemDeleted reports as index 2.
        mSelector.Value = 3
        Click("btnDel")

        Assert.Equal("(1 of 2)", Label)
        Assert.Equal({"ItemDeleted 2", "ItemSelected 0"}, mEvents)
    End Sub

    <Fact>
    Public Sub DeleteOfTheLastItemEmptiesTheListAndThenDoesNothing()
        Click("btnDel")
        Click("btnDel")

        Assert.Equal("(0 of 0)", Label)
        Assert.Equal(-1, mSelector.SelectedIndex)
        Assert.Equal({"ItemDeleted 0"}, mEvents)
    End Sub

    <Fact>
    Public Sub ScrollSelectsTheItemUnderTheBar()
        mSelector.Maximum = 3
        Dim lBar As TrackBar = mSelector.Controls("trkbrMain")
        lBar.Value = 2
        ' Setting Value raises no Scroll event, so the protected OnScroll is invoked by reflection
        ' to stand in for a user drag.
        GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lBar, {EventArgs.Empty})

        Assert.Equal("(2 of 3)", Label)
        Assert.Equal({"ItemSelected 1"}, mEvents)
    End Sub

End Class
