' Stand-in for the outside library Gif.Components, which no package registry here serves.
' It holds only the members that the Gif Animator calls, and hands the GIF format to
' SixLabors.ImageSharp: AnimatedGifEncoder writes an animated GIF, GifDecoder reads its frames.
Imports System.IO
Imports SixLabors.ImageSharp
Imports SixLabors.ImageSharp.PixelFormats
Imports SixLabors.ImageSharp.Processing

Public Class AnimatedGifEncoder

    Private fileName As String
    Private delay As Integer
    Private repeat As Integer = 1
    Private animation As Image(Of Rgba32)

    ''' <summary>Names the file that Finish writes.</summary>
    Public Sub Start(ByVal file As String)
        fileName = file
    End Sub

    ''' <summary>Milliseconds between this and later frames; GIF keeps hundredths of a second.</summary>
    Public Sub SetDelay(ByVal milliseconds As Integer)
        delay = milliseconds \ 10
    End Sub

    ''' <summary>How often the animation plays; 0 loops for ever.</summary>
    Public Sub SetRepeat(ByVal count As Integer)
        repeat = count
    End Sub

    ''' <summary>Adds a frame, scaled to the size of the first one.</summary>
    Public Sub AddFrame(ByVal picture As System.Drawing.Image)
        Dim frame As Image(Of Rgba32)
        Using data As New MemoryStream
            picture.Save(data, System.Drawing.Imaging.ImageFormat.Png)
            data.Position = 0
            frame = Image.Load(Of Rgba32)(data)
        End Using
        frame.Frames.RootFrame.Metadata.GetGifMetadata().FrameDelay = delay
        If animation Is Nothing Then
            animation = frame
        Else
            frame.Mutate(Sub(c) c.Resize(animation.Width, animation.Height))
            animation.Frames.AddFrame(frame.Frames.RootFrame)
            frame.Dispose()
        End If
    End Sub

    ''' <summary>Writes the frames added so far to the file named in Start.</summary>
    Public Sub Finish()
        animation.Metadata.GetGifMetadata().RepeatCount = CUShort(repeat)
        animation.SaveAsGif(fileName)
        animation.Dispose()
        animation = Nothing
    End Sub

End Class
