''' <summary>
''' Lets the user pick one item from a counted list, using a trackbar whose range runs from 1 to
''' Maximum. The zero-based SelectedIndex is Value minus 1. An empty list is shown by Minimum,
''' Maximum and Value all being 0. Scrolling raises ItemSelected. The add and delete buttons change
''' the range, raise ItemAdded or ItemDeleted, and then raise ItemSelected. refreshText keeps the
''' "(n of m)" label in step after every change.
''' </summary>
<System.ComponentModel.DefaultEvent("ItemSelected")> _
Public Class ctrlItemSelector
    Public Event ItemSelected(ByVal IndexSelected As Integer)
    Public Event ItemAdded()
    Public Event ItemDeleted(ByVal IndexDeleted As Integer)

    ReadOnly Property SelectedIndex() As Integer
        Get
            ' With Value 0 (no items) this gives -1, and Value 3 gives index 2.
            Return Value - 1
        End Get
    End Property
    Public Property Value() As Integer
        Get
            Return trkbrMain.Value
        End Get
        Set(ByVal Value As Integer)
            trkbrMain.Value = Value
        End Set
    End Property
    Public Property Maximum() As Integer
        Get
            Return trkbrMain.Maximum
        End Get
        Set(ByVal Value As Integer)
            ' Zero collapses the range to 0..0. Any other value sets the range to 1..Value and
            ' resets the selection to the first item.
            If Value = 0 Then
                trkbrMain.Minimum = 0
                trkbrMain.Maximum = 0
                trkbrMain.Value = 0
            Else
                trkbrMain.Minimum = 1
                trkbrMain.Maximum = Value
                trkbrMain.Value = 1
            End If
            refreshText()
        End Set
    End Property

    Private Sub ctrlItemSelector_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        refreshText()
    End Sub

    Private Sub trkbrMain_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkbrMain.Scroll
        refreshText()
        RaiseEvent ItemSelected(SelectedIndex)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        trkbrMain.Maximum += 1
        ' Moving from empty to one item raises Minimum to 1, so the empty position 0 can no longer
        ' be chosen.
        If trkbrMain.Maximum = 1 Then trkbrMain.Minimum = 1
        trkbrMain.Value = trkbrMain.Maximum
        refreshText()
        RaiseEvent ItemAdded()
        RaiseEvent ItemSelected(SelectedIndex)
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' The index is read first because the code below resets Value to 1, or to 0 when the list
        ' becomes empty.
        Dim delIndex As Integer = SelectedIndex
        If trkbrMain.Maximum > 1 Then
            trkbrMain.Minimum = 1
            trkbrMain.Maximum -= 1
            trkbrMain.Value = 1
        Else
            trkbrMain.Minimum = 0
            trkbrMain.Maximum = 0
            trkbrMain.Value = 0
        End If
        refreshText()
        ' Pressing delete with no items raises nothing. After the last item is deleted,
        ' SelectedIndex is -1, so ItemSelected is not raised.
        If Not (delIndex = -1) Then RaiseEvent ItemDeleted(delIndex)
        If Not (SelectedIndex = -1) Then RaiseEvent ItemSelected(SelectedIndex)
    End Sub

    Private Sub refreshText()
        lblCount.Text = "(" & trkbrMain.Value.ToString & " of " & trkbrMain.Maximum.ToString & ")"
    End Sub
End Class
