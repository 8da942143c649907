Imports System.Drawing.Imaging

''' <summary>
''' Folders of small pictures for the tests, removed with the object.
''' </summary>
Friend Class TestFolders
    Implements IDisposable

    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "ThumbPrintTests-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(Root)
    End Sub

    ''' <summary>
    ''' Writes count pictures named prefix01.ext and on, dated one day apart from 2020-01-01, and
    ''' returns the folder.
    ''' </summary>
    Public Function AddPhotos(ByVal folder As String, ByVal prefix As String, ByVal count As Integer, ByVal ext As String, ByVal format As ImageFormat) As String
        Dim dir As String = Path.Combine(Root, folder)
        Directory.CreateDirectory(dir)
        For i As Integer = 1 To count
            Dim file As String = Path.Combine(dir, prefix & i.ToString("00") & ext)
            Using bmp As New Bitmap(40, 30)
                bmp.Save(file, format)
            End Using
            IO.File.SetLastWriteTime(file, New DateTime(2020, 1, 1).AddDays(i - 1))
        Next
        Return dir
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Root, True)
    End Sub
End Class
