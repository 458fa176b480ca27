' Stand-in for Crystal Reports, a report renderer that can't be had here. Only the members the
' program calls are written. A report records what it is given (its tables' connection, its
' parameters, its data); the viewer renders nothing and shows, as plain text, the report's name,
' the selection formula and each parameter with its value.
Imports System.Windows.Forms

Namespace CrystalDecisions.Shared
    ''' <summary>
    ''' Only the database name of a connection is kept.
    ''' </summary>
    Public Class ConnectionInfo
        Public Property DatabaseName As String
    End Class

    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo
    End Class

    Public Class TableLogOnInfos
        Inherits List(Of TableLogOnInfo)
    End Class
End Namespace

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class Table
        ''' <summary>
        ''' The property is read-only, but the connection inside it can be replaced through
        ''' ApplyLogOnInfo.
        ''' </summary>
        Public ReadOnly Property LogOnInfo As New CrystalDecisions.Shared.TableLogOnInfo
        Public Property Location As String

        Public Sub ApplyLogOnInfo(ByVal logOnInfo As CrystalDecisions.Shared.TableLogOnInfo)
            ' ConnectionInfo is a class, so the table now shares the given object instead of
            ' holding a copy.
            Me.LogOnInfo.ConnectionInfo = logOnInfo.ConnectionInfo
        End Sub
    End Class

    Public Class Tables
        Inherits List(Of Table)
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New Tables
    End Class

    Public Class ReportDocument
        Public ReadOnly Property Database As New Database
        ''' <summary>Parameter names and values, in the order they were set.</summary>
        Public ReadOnly Property ParameterValues As New List(Of KeyValuePair(Of String, Object))
        Public Property DataSource As Object
        ''' <summary>
        ''' Subreport names are matched without regard to case.
        ''' </summary>
        Private ReadOnly subreports As New Dictionary(Of String, ReportDocument)(StringComparer.OrdinalIgnoreCase)

        Public Overridable ReadOnly Property ResourceName As String
            Get
                ' A report class named rptCharges gives "rptCharges.rpt"; a plain ReportDocument
                ' gives "ReportDocument.rpt".
                Return Me.GetType().Name & ".rpt"
            End Get
        End Property

        Public Sub SetParameterValue(ByVal name As String, ByVal value As Object)
            ' An earlier value under the same name is removed first, so setting a name twice keeps
            ' one entry, moved to the end of the list.
            ParameterValues.RemoveAll(Function(p) p.Key = name)
            ParameterValues.Add(New KeyValuePair(Of String, Object)(name, value))
        End Sub

        Public Sub SetDataSource(ByVal dataSet As Object)
            DataSource = dataSet
        End Sub

        Public Function OpenSubreport(ByVal subreportName As String) As ReportDocument
            ' The first call for a name creates the subreport; later calls return that same
            ' report, so values set on it are kept.
            If Not subreports.ContainsKey(subreportName) Then subreports(subreportName) = New ReportDocument
            Return subreports(subreportName)
        End Function
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits UserControl
        Private ReadOnly page As New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both}
        Private source As Object
        Private formula As String = ""

        Public Sub New()
            Controls.Add(page)
        End Sub

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property ShowGroupTreeButton As Boolean = True
        ''' <summary>
        ''' These settings are only stored; nothing here reads them.
        ''' </summary>
        Public Property ViewTimeSelectionFormula As String = ""
        Public Property ZoomLevel As Integer = 100

        Public Property SelectionFormula As String
            Get
                Return formula
            End Get
            Set(ByVal value As String)
                ' Nothing becomes an empty formula, and every set redraws the page.
                formula = If(value, "")
                ShowReport()
            End Set
        End Property

        Public Property ReportSource As Object
            Get
                Return source
            End Get
            Set(ByVal value As Object)
                source = value
                ' The page is redrawn only from these two setters, so parameters set on the report
                ' afterwards show only once the source or the formula is set again.
                ShowReport()
            End Set
        End Property

        Public Sub Zoom(ByVal zoomLevel As Integer)
            ' Zoom only records the level.
            Me.ZoomLevel = zoomLevel
        End Sub

        ''' <summary>What the viewer shows: the report, the selection formula and the parameters.</summary>
        Public ReadOnly Property ReportText As String
            Get
                Return page.Text
            End Get
        End Property

        Private Sub ShowReport()
            Dim report As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(source, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            ' Any source that is not a ReportDocument leaves the page blank.
            If report Is Nothing Then
                page.Text = ""
                Exit Sub
            End If
            Dim lines As New List(Of String)
            lines.Add("Report: " & report.ResourceName)
            lines.Add("Selection formula: " & formula)
            ' Parameters are listed in the order they were set; a Nothing value prints as an empty
            ' text, as in "Parameter from = ".
            For Each p As KeyValuePair(Of String, Object) In report.ParameterValues
                lines.Add("Parameter " & p.Key & " = " & Convert.ToString(p.Value))
            Next
            page.Text = String.Join(Environment.NewLine, lines)
        End Sub
    End Class
End Namespace
