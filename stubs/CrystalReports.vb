' Stand-in for SAP Crystal Reports (CrystalDecisions.*), the report renderer, which cannot be had
' here. It is not a renderer: a report keeps what the program hands it (the rows, the texts of its
' objects, the printer, the layout file it loaded) and the viewer shows that as plain text, one
' line a label. The .rpt layouts are not read.
Imports System.ComponentModel

Namespace Global.CrystalDecisions.Shared
    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class
End Namespace

Namespace Global.CrystalDecisions.ReportSource
    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromMinutes(5)
    End Class

    Public Interface ICachedReport
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface
End Namespace

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class ReportObject
        Public Name As String
    End Class

    Public Class TextObject
        Inherits ReportObject
        Public Text As String = ""
    End Class

    Public Class FieldObject
        Inherits ReportObject
        Public Width As Integer = 1
        ' The data column that the field shows.
        Friend Column As String
    End Class

    Public Class Section
    End Class

    Public Class Sections
        Private ReadOnly items As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                Do While items.Count <= index
                    items.Add(New Section)
                Loop
                Return items(index)
            End Get
        End Property
    End Class

    ' The objects of a report by name. An object is made when it is first asked for: a field object
    ' where its name, less a trailing number, is a column of the report's data (CopyNum4), else a
    ' text object.
    Public Class ReportObjects
        Inherits List(Of ReportObject)
        Private ReadOnly report As ReportDocument

        Friend Sub New(ByVal report As ReportDocument)
            Me.report = report
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As ReportObject
            Get
                Dim found As ReportObject = Find(Function(o) String.Equals(o.Name, name, StringComparison.OrdinalIgnoreCase))
                If found Is Nothing Then
                    Dim column As String = name.TrimEnd("0123456789".ToCharArray())
                    If report.DataSource IsNot Nothing AndAlso report.DataSource.Columns.Contains(column) Then
                        found = New FieldObject With {.Name = name, .Column = column}
                    Else
                        found = New TextObject With {.Name = name}
                    End If
                    Add(found)
                End If
                Return found
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        Public ReadOnly Sections As New Sections
        Public ReadOnly ReportObjects As ReportObjects

        Friend Sub New(ByVal report As ReportDocument)
            ReportObjects = New ReportObjects(report)
        End Sub
    End Class

    Public Class PrintOptions
        Public PrinterName As String = ""
    End Class

    Public Class ReportDocument
        Inherits Component

        Public ReadOnly ReportDefinition As ReportDefinition
        Public ReadOnly PrintOptions As New PrintOptions
        Public FileName As String = ""
        Public DataSource As DataTable

        Public Sub New()
            ReportDefinition = New ReportDefinition(Me)
        End Sub

        Public Sub Load(ByVal filename As String)
            Me.FileName = filename
        End Sub

        Public Sub SetDataSource(ByVal dataSet As DataTable)
            DataSource = dataSet
        End Sub

        ' What the report would print: its layout and printer, its texts, then one line a label with
        ' the row's values, less pictures and the fields whose width was set to 0.
        Public Overrides Function ToString() As String
            Dim lines As New List(Of String)
            lines.Add("Report: " & If(FileName <> "", FileName, Me.GetType().Name))
            lines.Add("Printer: " & PrintOptions.PrinterName)
            Dim hidden As New List(Of String)
            For Each o As ReportObject In ReportDefinition.ReportObjects
                If TypeOf o Is TextObject Then lines.Add(o.Name & ": " & CType(o, TextObject).Text)
                If TypeOf o Is FieldObject AndAlso CType(o, FieldObject).Width = 0 Then hidden.Add(CType(o, FieldObject).Column)
            Next
            If DataSource IsNot Nothing Then
                For Each row As DataRow In DataSource.Rows
                    Dim cells As New List(Of String)
                    For Each column As DataColumn In DataSource.Columns
                        If column.DataType IsNot GetType(Byte()) AndAlso Not hidden.Exists(Function(h) String.Equals(h, column.ColumnName, StringComparison.OrdinalIgnoreCase)) Then
                            cells.Add(column.ColumnName & "=" & row(column).ToString())
                        End If
                    Next
                    lines.Add(String.Join(" | ", cells))
                Next
            End If
            Return String.Join(vbCrLf, lines)
        End Function
    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName() As String
    End Class

End Namespace

Namespace Global.CrystalDecisions.Windows.Forms
    ' Shows the report it is given as text, one line a label.
    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.TextBox

        Public Property ReportSource() As Object
        Public ShowRefreshButton As Boolean = True
        Public ShowGroupTreeButton As Boolean = True
        Public DisplayGroupTree As Boolean = True

        Public Sub New()
            Multiline = True
            Me.ReadOnly = True
            ScrollBars = System.Windows.Forms.ScrollBars.Both
            WordWrap = False
        End Sub

        Public Overrides Sub Refresh()
            Text = If(ReportSource Is Nothing, "", ReportSource.ToString())
            MyBase.Refresh()
        End Sub
    End Class
End Namespace
