' Part of the Gif.Components stand-in described in AnimatedGifEncoder.vb.
Imports System.IO
Imports SixLabors.ImageSharp
Imports SixLabors.ImageSharp.PixelFormats

Public Class GifDecoder

    Private frames As New List(Of System.Drawing.Image)

    ''' <summary>Reads every frame of a GIF file.</summary>
    Public Sub Read(ByVal file As String)
        frames.Clear()
        Using animation As Image(Of Rgba32) = Image.Load(Of Rgba32)(file)
            For i As Integer = 0 To animation.Frames.Count - 1
                Using frame As Image(Of Rgba32) = animation.Frames.CloneFrame(i)
                    Dim data As New MemoryStream
                    frame.SaveAsPng(data)
                    data.Position = 0
                    frames.Add(System.Drawing.Image.FromStream(data))
                End Using
            Next
        End Using
    End Sub

    Public Function GetFrameCount() As Integer
        Return frames.Count
    End Function

    Public Function GetFrame(ByVal index As Integer) As System.Drawing.Image
        ' An index outside 0 to GetFrameCount − 1 throws here, where the library's GetFrame
        ' returns null.
        Return frames(index)
    End Function

End Class
