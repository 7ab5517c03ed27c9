Public Class UserSettings
    'Handles the user settings: the program folder, where the license files are kept

    Private MyDocuments As String
    Private ProgramFolder As String

    Public Sub New()
        getUserSettings()
    End Sub

    Public Sub getUserSettings() 'Loads the user settings - the same program folder that ProductValidator writes the license into
        MyDocuments = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ProgramFolder = IO.Path.Combine(MyDocuments, "Palette Workshop\Color Table Creator\")
    End Sub

    Public Function getProgramFolder() As String 'Returns the program folder, ending in a separator
        Return ProgramFolder
    End Function

End Class
