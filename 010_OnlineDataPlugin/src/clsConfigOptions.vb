Imports Microsoft.Win32

''' <summary>
''' The plug-in's options, kept in the registry beside the status window's place.
''' </summary>
Public Class clsConfigOptions
    Private Const KeyName As String = "Software\MapWindowODP"

    ''' <summary>
    ''' How often the status window refreshes, in milliseconds (1500 until it is set).
    ''' </summary>
    Public Property STATUSSCREENUPDATEINTERVAL() As Integer
        Get
            Return CInt(Registry.CurrentUser.CreateSubKey(KeyName).GetValue("STATUSSCREENUPDATEINTERVAL", 1500))
        End Get
        Set(ByVal value As Integer)
            Registry.CurrentUser.CreateSubKey(KeyName).SetValue("STATUSSCREENUPDATEINTERVAL", value)
        End Set
    End Property
End Class
