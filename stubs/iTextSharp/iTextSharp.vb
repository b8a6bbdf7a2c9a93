' Stand-in for the part of the iTextSharp 5 API that the program's reports call
' (Form4.Report.vb, Form6.Report.vb, Form7.Report.vb). The package iTextSharp is not served here;
' each class below wraps the matching object of iTextSharp.LGPLv2.Core, reached at run time by
' name, which writes the PDF.
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Reflection

Namespace iTextSharp.text

    ''' <summary>Creates and reads the objects of iTextSharp.LGPLv2.Core by their type names.</summary>
    Friend Module Lgpl
        Function RealType(name As String) As Type
            ' Because throwOnError is True, a missing iTextSharp.LGPLv2.Core makes every call here
            ' throw. Element, PageSize, BaseColor and Font read shared fields through this in
            ' their type initialisers, so the first use of any of them then fails with a
            ' TypeInitializationException; in iTextSharp 5 these values belong to the library
            ' itself.
            Return Type.GetType(name & ", iTextSharp.LGPLv2.Core", True)
        End Function

        Function Make(name As String, ParamArray args() As Object) As Object
            Return Activator.CreateInstance(RealType(name), args)
        End Function

        Function Field(name As String, member As String) As Object
            Return RealType(name).GetField(member).GetValue(Nothing)
        End Function

        Function CallShared(name As String, member As String, ParamArray args() As Object) As Object
            Return RealType(name).InvokeMember(member, BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, args)
        End Function
    End Module

    ''' <summary>Anything a document or a cell takes; holds the wrapped object.</summary>
    Public Class Element
        Public Shared ReadOnly ALIGN_LEFT As Integer = Field("iTextSharp.text.Element", "ALIGN_LEFT")
        Public Shared ReadOnly ALIGN_CENTER As Integer = Field("iTextSharp.text.Element", "ALIGN_CENTER")
        Public Shared ReadOnly ALIGN_RIGHT As Integer = Field("iTextSharp.text.Element", "ALIGN_RIGHT")
        Public Shared ReadOnly ALIGN_MIDDLE As Integer = Field("iTextSharp.text.Element", "ALIGN_MIDDLE")

        Friend ReadOnly Real As Object

        Friend Sub New(real As Object)
            Me.Real = real
        End Sub
    End Class

    ''' <summary>
    ''' Unlike iTextSharp 5, a Rectangle cannot be built from its sizes here; it only wraps an
    ''' object that already exists, such as PageSize.A4.
    ''' </summary>
    Public Class Rectangle
        Inherits Element

        Friend Sub New(real As Object)
            MyBase.New(real)
        End Sub
    End Class

    Public Class PageSize
        Public Shared ReadOnly A4 As New Rectangle(Field("iTextSharp.text.PageSize", "A4"))
    End Class

    Public Class BaseColor
        Public Shared ReadOnly BLACK As New BaseColor(Field("iTextSharp.text.BaseColor", "Black"))

        Friend ReadOnly Real As Object

        Private Sub New(real As Object)
            Me.Real = real
        End Sub
    End Class

    Public Class Font
        Public Enum FontFamily
            TIMES_ROMAN
        End Enum

        Public Shared ReadOnly BOLD As Integer = Field("iTextSharp.text.Font", "BOLD")
        Public Shared ReadOnly ITALIC As Integer = Field("iTextSharp.text.Font", "ITALIC")

        Friend ReadOnly Real As Object

        Public Sub New(family As FontFamily, size As Single, style As Integer, color As BaseColor)
            Real = Make("iTextSharp.text.Font", Field("iTextSharp.text.Font", family.ToString()), size, style, color.Real)
        End Sub
    End Class

    Public Class Phrase
        Inherits Element

        Friend Sub New(real As Object)
            MyBase.New(real)
        End Sub

        Public Sub New(text As String)
            MyBase.New(Make("iTextSharp.text.Phrase", text))
        End Sub

        Public Sub New(text As String, font As Font)
            MyBase.New(Make("iTextSharp.text.Phrase", text, font.Real))
        End Sub

        Public Sub New(phrase As Phrase)
            MyBase.New(Make("iTextSharp.text.Phrase", phrase.Real))
        End Sub
    End Class

    Public Class Paragraph
        Inherits Phrase

        Public Sub New(text As String)
            MyBase.New(Make("iTextSharp.text.Paragraph", text))
        End Sub

        Public Sub New(text As String, font As Font)
            MyBase.New(Make("iTextSharp.text.Paragraph", text, font.Real))
        End Sub

        Public Sub New(phrase As Phrase)
            MyBase.New(Make("iTextSharp.text.Paragraph", phrase.Real))
        End Sub

        ''' <summary>
        ''' Write-only here, while iTextSharp 5 also lets Alignment be read; the same holds for the
        ''' other write-only properties below.
        ''' </summary>
        Public WriteOnly Property Alignment As Integer
            Set(value As Integer)
                Real.Alignment = value
            End Set
        End Property
    End Class

    Public Class Image
        Inherits Rectangle

        Friend Sub New(real As Object)
            MyBase.New(real)
        End Sub

        ''' <summary>Saves the picture in the given format and hands its bytes on.</summary>
        Public Shared Function GetInstance(picture As System.Drawing.Image, format As ImageFormat) As Image
            Using bytes As New MemoryStream()
                picture.Save(bytes, format)
                Return GetInstance(bytes.ToArray())
            End Using
        End Function

        Public Shared Function GetInstance(bytes As Byte()) As Image
            Return New Image(CallShared("iTextSharp.text.Image", "GetInstance", bytes))
        End Function

        Public Shared Function GetInstance(image As Image) As Image
            Return New Image(CallShared("iTextSharp.text.Image", "GetInstance", image.Real))
        End Function

        Public Sub ScaleAbsolute(width As Single, height As Single)
            Real.ScaleAbsolute(width, height)
        End Sub

        Public Sub ScaleToFit(width As Single, height As Single)
            Real.ScaleToFit(width, height)
        End Sub

        Public WriteOnly Property RotationDegrees As Single
            Set(value As Single)
                Real.RotationDegrees = value
            End Set
        End Property

        Public WriteOnly Property Alignment As Integer
            Set(value As Integer)
                Real.Alignment = value
            End Set
        End Property
    End Class

    Public Class Jpeg
        Inherits Image

        Public Sub New(image As Image)
            MyBase.New(Make("iTextSharp.text.Jpeg", image.Real))
        End Sub
    End Class

    Public Class Document
        Friend ReadOnly Real As Object

        Public Sub New(pageSize As Rectangle, marginLeft As Single, marginRight As Single, marginTop As Single, marginBottom As Single)
            Real = Make("iTextSharp.text.Document", pageSize.Real, marginLeft, marginRight, marginTop, marginBottom)
        End Sub

        Public Sub Open()
            Real.Open()
        End Sub

        Public Sub Close()
            Real.Close()
        End Sub

        Public Function NewPage() As Boolean
            Return Real.NewPage()
        End Function

        Public Function Add(element As Element) As Boolean
            Return Real.Add(element.Real)
        End Function

        Public Function AddAuthor(author As String) As Boolean
            Return Real.AddAuthor(author)
        End Function

        Public Function AddSubject(subject As String) As Boolean
            Return Real.AddSubject(subject)
        End Function

        Public Function AddTitle(title As String) As Boolean
            Return Real.AddTitle(title)
        End Function
    End Class

End Namespace

Namespace iTextSharp.text.pdf

    ''' <summary>
    ''' Only the GetInstance factory is offered. The writer's own members in iTextSharp 5, such as
    ''' DirectContent, are absent here.
    ''' </summary>
    Public Class PdfWriter
        Friend ReadOnly Real As Object

        Private Sub New(real As Object)
            Me.Real = real
        End Sub

        Public Shared Function GetInstance(document As Document, os As Stream) As PdfWriter
            Return New PdfWriter(CallShared("iTextSharp.text.pdf.PdfWriter", "GetInstance", document.Real, os))
        End Function
    End Class

    Public Class PdfPTable
        Inherits Element

        Public Sub New(numColumns As Integer)
            MyBase.New(Make("iTextSharp.text.pdf.PdfPTable", numColumns))
        End Sub

        Public WriteOnly Property TotalWidth As Single
            Set(value As Single)
                Real.TotalWidth = value
            End Set
        End Property

        Public WriteOnly Property LockedWidth As Boolean
            Set(value As Boolean)
                Real.LockedWidth = value
            End Set
        End Property

        Public Sub SetWidths(relativeWidths As Single())
            Real.SetWidths(relativeWidths)
        End Sub

        Public Sub AddCell(cell As PdfPCell)
            Real.AddCell(cell.Real)
        End Sub
    End Class

    Public Class PdfPCell
        Inherits Rectangle

        Public Sub New(phrase As Phrase)
            MyBase.New(Make("iTextSharp.text.pdf.PdfPCell", phrase.Real))
        End Sub

        Public Sub New(image As Image)
            MyBase.New(Make("iTextSharp.text.pdf.PdfPCell", image.Real))
        End Sub

        Public WriteOnly Property Border As Integer
            Set(value As Integer)
                Real.Border = value
            End Set
        End Property

        Public WriteOnly Property HorizontalAlignment As Integer
            Set(value As Integer)
                Real.HorizontalAlignment = value
            End Set
        End Property

        Public WriteOnly Property VerticalAlignment As Integer
            Set(value As Integer)
                Real.VerticalAlignment = value
            End Set
        End Property

        Public WriteOnly Property Colspan As Integer
            Set(value As Integer)
                Real.Colspan = value
            End Set
        End Property

        Public WriteOnly Property Rowspan As Integer
            Set(value As Integer)
                Real.Rowspan = value
            End Set
        End Property

        Public WriteOnly Property FixedHeight As Single
            Set(value As Single)
                Real.FixedHeight = value
            End Set
        End Property

        Public WriteOnly Property Rotation As Integer
            Set(value As Integer)
                Real.Rotation = value
            End Set
        End Property
    End Class

End Namespace
