' Stand-in for the LGPL EXIF-reading module that the program ships with (string 13): reads the
' EXIF DateTimeOriginal through the MetadataExtractor package.
Imports MetadataExtractor
Imports MetadataExtractor.Formats.Exif

Public Class ExifWorks
    Implements IDisposable

    Private OriginalDate As DateTime

    ''' <summary>
    ''' A file with no DateTimeOriginal, or that is no image, leaves the date at Nothing.
    ''' </summary>
    Public Sub New(ByVal FileName As String)
        Try
            For Each SubIfd As ExifSubIfdDirectory In ImageMetadataReader.ReadMetadata(FileName).OfType(Of ExifSubIfdDirectory)()
                If SubIfd.TryGetDateTime(ExifDirectoryBase.TagDateTimeOriginal, OriginalDate) Then Exit For
            Next
        Catch ex As ImageProcessingException
        End Try
    End Sub

    Public ReadOnly Property DateTimeOriginal() As DateTime
        Get
            Return OriginalDate
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
