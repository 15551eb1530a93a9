Public Class frmAboutBox

    ''' <summary>
    ''' Shows the name and version of this assembly.
    ''' </summary>
    Private Sub frmAboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim assyName As System.Reflection.AssemblyName = GetType(frmAboutBox).Assembly.GetName()
        Me.Text = "About " & assyName.Name
        lblProductName.Text = assyName.Name
        lblVersion.Text = "Version " & assyName.Version.ToString()
    End Sub

End Class
