''' <summary>
''' Folder chooser: starts at StartPath, and after OK Path holds the chosen folder.
''' </summary>
Public Class BrowseForFolder
    Public Enum Locations
        MyComputer = Environment.SpecialFolder.MyComputer
    End Enum

    Public Enum Styles
        RestrictToFilesystem
    End Enum

    Public Description As String
    Public StartPath As Locations
    ' FolderBrowserDialog offers file-system folders only.
    Public Style As Styles
    Public Path As String

    Public Function ShowDialog() As DialogResult
        Using dialog As New FolderBrowserDialog()
            dialog.Description = Description
            dialog.RootFolder = CType(StartPath, Environment.SpecialFolder)
            ShowDialog = dialog.ShowDialog()
            Path = dialog.SelectedPath
        End Using
    End Function
End Class
