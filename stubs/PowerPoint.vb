' Stand-in for Microsoft.Office.Interop.PowerPoint and Microsoft.Office.Core.MsoTriState, which
' need PowerPoint itself. It keeps only the members that E206's openPpt calls and does the file
' work through DocumentFormat.OpenXml. With no PowerPoint window here, a presentation opened as
' Untitled is a new copy of the template in the documents folder, and every change is written to
' it as a .pptx; the template itself is never written.
Imports System.IO
Imports System.Linq
Imports System.Runtime.InteropServices
Imports DocumentFormat.OpenXml.Packaging
Imports A = DocumentFormat.OpenXml.Drawing
Imports P = DocumentFormat.OpenXml.Presentation

Namespace Global.Microsoft.Office.Core
    ''' <summary>
    ''' Only msoFalse and msoTrue are here; the Office MsoTriState also has msoCTrue,
    ''' msoTriStateMixed and msoTriStateToggle.
    ''' </summary>
    Public Enum MsoTriState
        msoFalse = 0
        msoTrue = -1
    End Enum
End Namespace

Namespace Global.Microsoft.Office.Interop.PowerPoint

    <ProgId("PowerPoint.Application")>
    Public Class Application
        Public Property Visible As Microsoft.Office.Core.MsoTriState
        Public ReadOnly Property Presentations As New Presentations

        ' Ends PowerPoint. The stand-in runs no process and keeps no file open.
        Public Sub Quit()
        End Sub
    End Class

    Public Class Presentations
        ''' <summary>
        ''' ReadOnly and WithWindow are ignored here, while PowerPoint honours them and opens the
        ''' file read-only or without a window as they say.
        ''' </summary>
        Public Function Open(ByVal FileName As String, ByVal [ReadOnly] As Microsoft.Office.Core.MsoTriState,
                             ByVal Untitled As Microsoft.Office.Core.MsoTriState, ByVal WithWindow As Microsoft.Office.Core.MsoTriState) As Presentation
            Dim path As String = FileName
            If Untitled = Microsoft.Office.Core.MsoTriState.msoTrue Then
                path = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal),
                                       IO.Path.GetFileNameWithoutExtension(FileName) & DateTime.Now.ToString("yyyyMMddHHmmssfff") & ".pptx")
                File.Copy(FileName, path)
                Console.WriteLine("PowerPoint stand-in: the presentation is written to " & path)
            End If
            Return New Presentation(path)
        End Function
    End Class

    ' The presentation is kept in memory, so the file is not held open between changes.
    Public Class Presentation
        Private ReadOnly path As String
        Private ReadOnly stream As New MemoryStream
        Private ReadOnly document As PresentationDocument

        Friend Sub New(ByVal path As String)
            Me.path = path
            Dim bytes() As Byte = File.ReadAllBytes(path)
            stream.Write(bytes, 0, bytes.Length)
            document = PresentationDocument.Open(stream, True)
        End Sub

        ''' <summary>
        ''' A new zero-based List on each read, so Slides(0) is the first slide, while PowerPoint's
        ''' Slides collection starts at 1.
        ''' </summary>
        Public ReadOnly Property Slides As List(Of Slide)
            Get
                Dim list As New List(Of Slide)
                For Each id As P.SlideId In document.PresentationPart.Presentation.SlideIdList.Elements(Of P.SlideId)()
                    list.Add(New Slide(Me, CType(document.PresentationPart.GetPartById(id.RelationshipId), SlidePart)))
                Next
                Return list
            End Get
        End Property

        Public ReadOnly Property PrintOptions As New PrintOptions

        Friend Sub Save(ByVal part As SlidePart)
            part.Slide.Save()
            document.Save()
            File.WriteAllBytes(path, stream.ToArray())
        End Sub
    End Class

    ' The print setting is for PowerPoint's print dialog; the file keeps none.
    Public Class PrintOptions
        Public Property FitToPage As Microsoft.Office.Core.MsoTriState
    End Class

    Public Class Slide
        Private ReadOnly owner As Presentation
        Private ReadOnly part As SlidePart

        Friend Sub New(ByVal owner As Presentation, ByVal part As SlidePart)
            Me.owner = owner
            Me.part = part
        End Sub

        ''' <summary>
        ''' Also zero-based, and it holds only p:sp shapes, including ones nested inside groups,
        ''' while PowerPoint's Shapes starts at 1 and lists every top-level shape, pictures and
        ''' groups included.
        ''' </summary>
        Public ReadOnly Property Shapes As List(Of Shape)
            Get
                Dim list As New List(Of Shape)
                For Each sp As P.Shape In part.Slide.Descendants(Of P.Shape)()
                    list.Add(New Shape(Me, sp))
                Next
                Return list
            End Get
        End Property

        Friend Sub Save()
            owner.Save(part)
        End Sub

        Friend ReadOnly Property SlidePart As SlidePart
            Get
                Return part
            End Get
        End Property
    End Class

    Public Class Shape
        Friend ReadOnly slide As Slide
        Friend ReadOnly element As P.Shape

        Friend Sub New(ByVal slide As Slide, ByVal element As P.Shape)
            Me.slide = slide
            Me.element = element
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return element.NonVisualShapeProperties.NonVisualDrawingProperties.Name.Value
            End Get
        End Property

        Public ReadOnly Property HasTextFrame As Microsoft.Office.Core.MsoTriState
            Get
                Return If(element.TextBody Is Nothing, Microsoft.Office.Core.MsoTriState.msoFalse, Microsoft.Office.Core.MsoTriState.msoTrue)
            End Get
        End Property

        Public ReadOnly Property TextFrame As TextFrame
            Get
                Return New TextFrame(Me)
            End Get
        End Property

        Public ReadOnly Property Fill As FillFormat
            Get
                Return New FillFormat(Me)
            End Get
        End Property
    End Class

    Public Class TextFrame
        Private ReadOnly shape As Shape

        Friend Sub New(ByVal shape As Shape)
            Me.shape = shape
        End Sub

        Public ReadOnly Property TextRange As TextRange
            Get
                Return New TextRange(shape)
            End Get
        End Property
    End Class

    ' The text of a shape; paragraphs are separated by vbCr, as PowerPoint gives them.
    Public Class TextRange
        Private ReadOnly shape As Shape

        Friend Sub New(ByVal shape As Shape)
            Me.shape = shape
        End Sub

        Public Property Text As String
            Get
                Dim lines As New List(Of String)
                For Each para As A.Paragraph In shape.element.TextBody.Elements(Of A.Paragraph)()
                    lines.Add(String.Concat(para.Descendants(Of A.Text)().Select(Function(t) t.Text)))
                Next
                Return String.Join(vbCr, lines)
            End Get
            Set(ByVal value As String)
                Dim body As P.TextBody = shape.element.TextBody
                body.RemoveAllChildren(Of A.Paragraph)()
                For Each line As String In value.Split({vbCrLf, vbCr, vbLf}, StringSplitOptions.None)
                    body.AppendChild(New A.Paragraph(New A.Run(New A.RunProperties() With {.Language = "ja-JP"}, New A.Text(line))))
                Next
                shape.slide.Save()
            End Set
        End Property
    End Class

    Public Class FillFormat
        Private ReadOnly shape As Shape

        Friend Sub New(ByVal shape As Shape)
            Me.shape = shape
        End Sub

        ' Fills the shape with the picture in the file, stretched to the shape.
        Public Sub UserPicture(ByVal PictureFile As String)
            Dim part As SlidePart = shape.slide.SlidePart
            ' The image type is chosen only by a .png ending, and anything else is taken as JPEG,
            ' while PowerPoint reads the format from the file itself.
            Dim image As ImagePart = part.AddImagePart(If(PictureFile.EndsWith(".png", StringComparison.OrdinalIgnoreCase), ImagePartType.Png, ImagePartType.Jpeg))
            Using stream As FileStream = File.OpenRead(PictureFile)
                image.FeedData(stream)
            End Using
            Dim props As P.ShapeProperties = shape.element.ShapeProperties
            props.RemoveAllChildren(Of A.NoFill)()
            props.RemoveAllChildren(Of A.SolidFill)()
            props.RemoveAllChildren(Of A.GradientFill)()
            props.RemoveAllChildren(Of A.BlipFill)()
            Dim fill As New A.BlipFill(New A.Blip() With {.Embed = part.GetIdOfPart(image)}, New A.Stretch(New A.FillRectangle()))
            Dim geometry As DocumentFormat.OpenXml.OpenXmlElement = If(CType(props.GetFirstChild(Of A.PresetGeometry)(), DocumentFormat.OpenXml.OpenXmlElement), props.GetFirstChild(Of A.CustomGeometry)())
            If geometry Is Nothing Then
                props.PrependChild(fill)
            Else
                props.InsertAfter(fill, geometry)
            End If
            shape.slide.Save()
        End Sub
    End Class

End Namespace
