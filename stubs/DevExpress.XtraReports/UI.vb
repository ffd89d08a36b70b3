' Stand-in for DevExpress XtraReports: the report model that RCDPrint is built on and the page fills.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI

    ''' <summary>A report element. Disposing it takes it out of its parent.</summary>
    Public Class XRControl
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly mControls As XRControlCollection
        Private ReadOnly mBindings As New XRBindingCollection

        Public Sub New()
            mControls = New XRControlCollection(Me)
        End Sub

        Public Property Name As String
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public Property Location As Point
        Public Property Size As Size
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property Borders As BorderSide
        Public Property Padding As PaddingInfo
        Public Property TextAlignment As TextAlignment
        Public ReadOnly Property StylePriority As New StylePriority
        Public Property Parent As XRControl

        Public ReadOnly Property Controls As XRControlCollection
            Get
                Return mControls
            End Get
        End Property

        Public ReadOnly Property DataBindings As XRBindingCollection
            Get
                Return mBindings
            End Get
        End Property

        ''' <summary>The printed text: the bound Text where there is one, else Text.</summary>
        Public Function DisplayText() As String
            For Each Binding As XRBinding In mBindings
                If Binding.PropertyName = "Text" Then Return Binding.Value()
            Next
            Return Text
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Parent IsNot Nothing Then Parent.Controls.Remove(Me)
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class StylePriority
        Public Property UseBorders As Boolean = True
        Public Property UseFont As Boolean = True
        Public Property UseTextAlignment As Boolean = True
    End Class

    Public Class XRControlCollection
        Inherits Collection(Of XRControl)

        Private ReadOnly mOwner As XRControl

        Public Sub New(ByVal owner As XRControl)
            mOwner = owner
        End Sub

        Public Sub AddRange(ByVal controls As XRControl())
            For Each Control As XRControl In controls
                Add(Control)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As XRControl)
            item.Parent = mOwner
            MyBase.InsertItem(index, item)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Me(index).Parent = Nothing
            MyBase.RemoveItem(index)
        End Sub
    End Class

    Public Class XRLabel
        Inherits XRControl
        Public Property Multiline As Boolean
        ''' <summary>
        ''' The summary is only stored in this stub. DisplayText never reads it, so a Sum label
        ''' prints its own or bound text, where DevExpress prints the computed total.
        ''' </summary>
        Public Property Summary As XRSummary
    End Class

    Public Class XRTableCell
        Inherits XRLabel
    End Class

    Public Class XRTableRow
        Inherits XRControl

        ''' <summary>
        ''' Cells and Rows hand back the plain Controls collection, so any XRControl can be added.
        ''' DevExpress keeps these as typed row and cell collections.
        ''' </summary>
        Public ReadOnly Property Cells As XRControlCollection
            Get
                Return Controls
            End Get
        End Property
    End Class

    Public Class XRTable
        Inherits XRControl

        Public ReadOnly Property Rows As XRControlCollection
            Get
                Return Controls
            End Get
        End Property
    End Class

    Public Class Band
        Inherits XRControl
        Public Property Height As Integer
    End Class

    Public Class DetailBand
        Inherits Band
    End Class

    Public Class PageHeaderBand
        Inherits Band
    End Class

    Public Class PageFooterBand
        Inherits Band
    End Class

    ''' <summary>A report: its bands print the page header, the detail and the page footer.</summary>
    Public Class XtraReport
        Inherits Band

        Public Property DataSource As Object
        Public ReadOnly Property Watermark As New DevExpress.XtraPrinting.Drawing.Watermark
        Public Property Margins As System.Drawing.Printing.Margins
        Public Property PageWidth As Integer
        Public Property PageHeight As Integer
        Public Property PaperKind As System.Drawing.Printing.PaperKind
        Public Property Version As String

        Public ReadOnly Property Bands As XRControlCollection
            Get
                Return Controls
            End Get
        End Property
    End Class

    ''' <summary>Ties a property of a control to a column of its data source's first row.</summary>
    Public Class XRBinding
        Public Sub New(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String)
            Me.PropertyName = propertyName
            Me.DataSource = dataSource
            Me.DataMember = dataMember
        End Sub

        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property DataSource As Object
        Public ReadOnly Property DataMember As String
        Public Property FormatString As String = ""

        ''' <summary>
        ''' The stub reads only the first row of a DataTable and gives empty text for any other
        ''' source or an empty table. DevExpress also binds lists and data sets and prints the
        ''' detail band once for each row.
        ''' </summary>
        Public Function Value() As String
            Dim Table As DataTable = TryCast(DataSource, DataTable)
            If Table Is Nothing OrElse Table.Rows.Count = 0 Then Return ""
            Dim Item As Object = Table.Rows(0)(DataMember)
            If FormatString = "" Then Return Convert.ToString(Item)
            Return String.Format(FormatString, Item)
        End Function
    End Class

    Public Class XRBindingCollection
        Inherits Collection(Of XRBinding)

        Public Overloads Sub Add(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String, Optional ByVal formatString As String = "")
            Add(New XRBinding(propertyName, dataSource, dataMember) With {.FormatString = formatString})
        End Sub

        Public Sub AddRange(ByVal bindings As XRBinding())
            For Each Binding As XRBinding In bindings
                Add(Binding)
            Next
        End Sub
    End Class

    Public Enum SummaryFunc
        Sum
    End Enum

    Public Enum SummaryRunning
        Group
    End Enum

    Public Class XRSummary
        Public Property Func As SummaryFunc
        Public Property Running As SummaryRunning
        Public Property FormatString As String = ""
    End Class

End Namespace
