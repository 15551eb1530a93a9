Option Strict On
Option Explicit On 

''' <summary>
''' Delegate used to update the progress of a task (typically for the status bar)
''' </summary>
''' <param name="Progress">Percentage complete</param>
Public Delegate Sub ProgressUpdate(ByVal Progress As Integer)
