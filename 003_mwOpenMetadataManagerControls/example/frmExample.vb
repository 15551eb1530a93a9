''' <summary>Shows a ctrlItemSelector and writes its events to a label and the console</summary>
Public Class frmExample

    ''' <summary>
    ''' Each of the three handlers passes its event text here, so the label shows only the latest
    ''' event while the console keeps them all.
    ''' </summary>
    Private Sub ShowEvent(ByVal aText As String)
        lblEvent.Text = aText
        Console.WriteLine(aText)
    End Sub

    Private Sub itmslctrExample_ItemSelected(ByVal IndexSelected As Integer) Handles itmslctrExample.ItemSelected
        ShowEvent("ItemSelected " & IndexSelected)
    End Sub

    Private Sub itmslctrExample_ItemAdded() Handles itmslctrExample.ItemAdded
        ShowEvent("ItemAdded")
    End Sub

    Private Sub itmslctrExample_ItemDeleted(ByVal IndexDeleted As Integer) Handles itmslctrExample.ItemDeleted
        ShowEvent("ItemDeleted " & IndexDeleted)
    End Sub
End Class
