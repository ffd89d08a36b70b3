' Stand-in for DevExpress XtraReports: the printing types that the report's designer sets.
Imports System.Drawing

Namespace DevExpress.XtraPrinting

    Public Structure PaddingInfo
        Public ReadOnly Left As Integer, Right As Integer, Top As Integer, Bottom As Integer, Dpi As Single

        Public Sub New(ByVal left As Integer, ByVal right As Integer, ByVal top As Integer, ByVal bottom As Integer, ByVal dpi As Single)
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom : Me.Dpi = dpi
        End Sub
    End Structure

    Public Enum TextAlignment
        TopLeft
        MiddleLeft
        MiddleCenter
        MiddleRight
    End Enum

    ''' <summary>
    ''' This stub defines only None and Bottom. DevExpress also defines Left = 1, Top = 2, Right = 4
    ''' and All.
    ''' </summary>
    <Flags()> Public Enum BorderSide
        None = 0
        Bottom = 8
    End Enum

End Namespace

Namespace DevExpress.XtraPrinting.Drawing

    Public Enum DirectionMode
        Horizontal
        ForwardDiagonal
    End Enum

    ''' <summary>The text printed across a report's pages.</summary>
    Public Class Watermark
        Public Property Text As String = ""
        Public Property TextDirection As DirectionMode
        Public Property ShowBehind As Boolean
        Public Property TextTransparency As Integer
        Public Property ForeColor As Color
    End Class

End Namespace
