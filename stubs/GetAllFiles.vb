' Stand-in for the GetAllFiles library (GetAllFiles.CustomDirectory), which can't be had here:
' lists the files of a folder, and of its sub folders on request, that match any of several
' ";"-separated patterns.
Namespace GetAllFiles
    Public Class CustomDirectory
        Public Enum DirectoryOption
            TopDirectoryOnly = 0
            AllDirectories = 1
        End Enum

        ''' <summary>
        ''' Full paths of the files under path whose names match any pattern. A pattern whose
        ''' extension has three letters also takes longer extensions that begin with them, as the
        ''' Windows file system does, so "*.doc" finds ".docx" too. Empty patterns are skipped.
        ''' </summary>
        Public Shared Function GetFiles(ByVal path As String, ByVal searchPattern As String, ByVal searchOption As DirectoryOption) As String()
            Dim depth = If(searchOption = DirectoryOption.AllDirectories, IO.SearchOption.AllDirectories, IO.SearchOption.TopDirectoryOnly)
            Dim found As New List(Of String)
            For Each pattern In searchPattern.Split(";"c)
                pattern = pattern.Trim()
                If pattern = "" Then Continue For
                If IO.Path.GetExtension(pattern).Length = 4 Then pattern &= "*"
                For Each file In Directory.GetFiles(path, pattern, depth)
                    If Not found.Contains(file) Then found.Add(file)
                Next
            Next
            Return found.ToArray()
        End Function
    End Class
End Namespace
