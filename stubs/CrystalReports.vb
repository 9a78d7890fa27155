' Stands in for the Crystal Reports runtime (CrystalDecisions.*): the report classes the program's
' report wrappers inherit, and the viewer control. Nothing is rendered from a layout: a report holds
' the rows given to SetDataSource and the text objects the program sets by name, and the viewer
' shows the report's name, those texts (name = text) and the rows in a grid.
Imports System.Windows.Forms

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class ReportDocument
        Inherits System.ComponentModel.Component
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Friend Table As System.Data.DataTable

        ''' <summary>Keeps a copy of the recordset's rows as the report's data.</summary>
        Public Sub SetDataSource(ByVal rs As ADODB.Recordset)
            Table = rs.Table.Copy()
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument
        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property ReportObjects As New ReportObjects
        Public ReadOnly Property Sections As New Sections
    End Class

    Public Class ReportObject
        Public Property Name As String
    End Class

    Public Class TextObject
        Inherits ReportObject
        Public Property Text As String = ""
    End Class

    Public Class Section
    End Class

    ''' <summary>Text objects by name; a name is made into an empty text object when first asked for.</summary>
    Public Class ReportObjects
        Friend ReadOnly List As New List(Of TextObject)

        Default Public ReadOnly Property Item(ByVal name As String) As ReportObject
            Get
                Dim t As TextObject = List.Find(Function(o) o.Name = name)
                If t Is Nothing Then
                    t = New TextObject With {.Name = name}
                    List.Add(t)
                End If
                Return t
            End Get
        End Property
    End Class

    Public Class Sections
        Private ReadOnly List As New Dictionary(Of Integer, Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                If Not List.ContainsKey(index) Then List(index) = New Section
                Return List(index)
            End Get
        End Property
    End Class
End Namespace

Namespace CrystalDecisions.ReportSource
    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As [Shared].RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(1)
    End Class
End Namespace

Namespace CrystalDecisions.Shared
    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits Control
        Private ReadOnly Texts As New TextBox With {.Dock = DockStyle.Top, .Height = 160, .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical}
        Private ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Private _source As Object
        Public Property DisplayGroupTree As Boolean

        Public Sub New()
            Controls.Add(Grid)
            Controls.Add(Texts)
        End Sub

        ''' <summary>The report to show (a ReportDocument).</summary>
        Public Property ReportSource As Object
            Get
                Return _source
            End Get
            Set(ByVal value As Object)
                _source = value
                ShowReport()
            End Set
        End Property

        ' Shown again when the viewer becomes visible, so texts set after ReportSource appear too.
        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible Then ShowReport()
        End Sub

        Private Sub ShowReport()
            Dim rpt As CrystalReports.Engine.ReportDocument = TryCast(_source, CrystalReports.Engine.ReportDocument)
            If rpt Is Nothing Then Return
            Dim s As String = rpt.GetType().Name
            For Each t As CrystalReports.Engine.TextObject In rpt.ReportDefinition.ReportObjects.List
                s &= vbCrLf & t.Name & " = " & t.Text
            Next
            Texts.Text = s
            Grid.DataSource = rpt.Table
        End Sub
    End Class
End Namespace
