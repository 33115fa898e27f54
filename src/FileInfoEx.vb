''' <summary>
''' A file found by DoRoute, made from the full path that Directory.GetFiles returns. ToString
''' gives the file's name alone, without its folder.
''' </summary>
Public Class FileInfoEx
    Dim FullPath As String

    Public Sub New(ByVal path As String)
        FullPath = path
    End Sub

    Public Overrides Function ToString() As String
        Return IO.Path.GetFileName(FullPath)
    End Function
End Class
