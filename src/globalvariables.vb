''' <summary>
''' Holds public module-level flags and the current user's local application data folder path.
''' </summary>
Module globalvariables
    Public NewUpdateFormShown As Boolean = False
    Public MustUpdateUPA As String = "False"
    Public GlobalActivatePro As Boolean = False
    Public localappdata As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
End Module
