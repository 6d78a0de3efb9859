' Stand-in for Microsoft Excel's automation library (Microsoft.Office.Interop.Excel), a host program
' that cannot be had here (no COM, no Excel). It keeps the values that the program writes into the
' cells, and SaveAs writes them to the path given as text: one line a row, cells separated by tabs.
' Formatting (fonts, widths, alignment, lines) is kept where asked for and not drawn.

Namespace Global.Microsoft.Office.Interop.Excel

    Public Enum Constants
        xlRight = -4152
    End Enum

    Public Class Application
        ''' <summary>
        ''' Setting this shows nothing in this stub, whereas in Excel it makes the application
        ''' window appear.
        ''' </summary>
        Public Visible As Boolean
        Public Selection As Object
        Public ReadOnly Workbooks As Workbooks

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Private ReadOnly app As Application

        Friend Sub New(ByVal app As Application)
            Me.app = app
        End Sub

        Public Function Add() As Workbook
            Return New Workbook(app)
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Sheets As New List(Of Worksheet)

        ' Excel counts sheets from 1.
        Friend Sub New(ByVal app As Application)
            Sheets.Add(Nothing)
            Sheets.Add(New Worksheet(app))
        End Sub

        ''' <summary>
        ''' Only the sheet at index 1 is written, whatever the file's extension, whereas Excel saves
        ''' every sheet of the workbook.
        ''' </summary>
        Public Sub SaveAs(ByVal Filename As Object)
            Dim sheet As Worksheet = Sheets(1)
            Dim rows As Integer = 0, columns As Integer = 0
            For Each cell As Range In sheet.Used.Values
                rows = Math.Max(rows, cell.Row)
                columns = Math.Max(columns, cell.Column)
            Next
            Dim lines As New List(Of String)
            For r As Integer = 1 To rows
                Dim cells(columns - 1) As String
                For c As Integer = 1 To columns
                    Dim cell As Range = Nothing
                    If sheet.Used.TryGetValue(r & "," & c, cell) Then cells(c - 1) = Convert.ToString(cell.Value)
                Next
                lines.Add(String.Join(vbTab, cells).TrimEnd(ControlChars.Tab))
            Next
            IO.File.WriteAllLines(CStr(Filename), lines.ToArray(), Text.Encoding.UTF8)
        End Sub
    End Class

    Public Class Worksheet
        Friend ReadOnly App As Application
        Friend ReadOnly Used As New Dictionary(Of String, Range)
        Friend ReadOnly Widths As New Dictionary(Of Integer, Double)
        Public ReadOnly Cells As Cells
        Public ReadOnly Columns As Columns
        Public ReadOnly Shapes As Shapes

        Friend Sub New(ByVal app As Application)
            Me.App = app
            Shapes = New Shapes(app)
            Cells = New Cells(Me)
            Columns = New Columns(Me)
        End Sub

        ' A cell joins the used ones when a value is written into it.
        Friend Function Cell(ByVal row As Integer, ByVal column As Integer) As Range
            Dim found As Range = Nothing
            If Not Used.TryGetValue(row & "," & column, found) Then found = New Range(Me, row, column)
            Return found
        End Function

        ' A cell by its address, such as "A12".
        Public Function Range(ByVal Cell1 As Object) As Range
            ' Only a single-cell address is understood: a span such as "A1:B2" fails on CInt in
            ' this stub, whereas Excel returns the whole range.
            Dim address As String = CStr(Cell1).ToUpperInvariant()
            Dim letters As String = address.TrimEnd("0123456789".ToCharArray())
            Dim column As Integer = 0
            For Each ch As Char In letters
                column = column * 26 + (AscW(ch) - AscW("A"c) + 1)
            Next
            Return Me.Cell(CInt(address.Substring(letters.Length)), column)
        End Function
    End Class

    Public Class Cells
        Private ReadOnly sheet As Worksheet

        Friend Sub New(ByVal sheet As Worksheet)
            Me.sheet = sheet
        End Sub

        ' Reading gives the cell; writing sets its value.
        Default Public Property Item(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Object
            Get
                Return sheet.Cell(CInt(RowIndex), CInt(ColumnIndex))
            End Get
            Set(ByVal value As Object)
                sheet.Cell(CInt(RowIndex), CInt(ColumnIndex)).Value = value
            End Set
        End Property
    End Class

    Public Class Columns
        Private ReadOnly sheet As Worksheet

        Friend Sub New(ByVal sheet As Worksheet)
            Me.sheet = sheet
        End Sub

        Default Public ReadOnly Property Item(ByVal ColumnIndex As Object) As Range
            Get
                Return New Range(sheet, 0, CInt(ColumnIndex))
            End Get
        End Property
    End Class

    Public Class Font
        Public Bold As Object = False
        Public Size As Object = 10
    End Class

    ' A cell (Row above 0) or a whole column (Row 0).
    Public Class Range
        Private ReadOnly sheet As Worksheet
        Public ReadOnly Row As Integer
        Public ReadOnly Column As Integer
        Private cellValue As Object
        Public ReadOnly Font As New Font
        Public HorizontalAlignment As Object

        Friend Sub New(ByVal sheet As Worksheet, ByVal row As Integer, ByVal column As Integer)
            Me.sheet = sheet
            Me.Row = row
            Me.Column = column
        End Sub

        Public Property Value() As Object
            Get
                Return cellValue
            End Get
            Set(ByVal value As Object)
                cellValue = value
                sheet.Used(Row & "," & Column) = Me
            End Set
        End Property

        Public Property ColumnWidth() As Object
            Get
                Return If(sheet.Widths.ContainsKey(Column), sheet.Widths(Column), 8.43)
            End Get
            Set(ByVal value As Object)
                sheet.Widths(Column) = CDbl(value)
            End Set
        End Property

        ' Points from the sheet's left edge: 5.25 points a unit of column width.
        Public ReadOnly Property Left() As Object
            Get
                Dim points As Double = 0
                For c As Integer = 1 To Column - 1
                    points += If(sheet.Widths.ContainsKey(c), sheet.Widths(c), 8.43) * 5.25
                Next
                Return points
            End Get
        End Property

        Public ReadOnly Property Top() As Object
            Get
                ' Every row is taken as 15 points high in this stub, whereas Excel sums the
                ' sheet's actual row heights above the range.
                Return (Row - 1) * 15.0
            End Get
        End Property

        Public Function [Select]() As Object
            sheet.App.Selection = Me
            Return True
        End Function
    End Class

    Public Class LineFormat
        Public Weight As Object = 0.75
    End Class

    Public Class Shape
        Public ReadOnly Line As New LineFormat
        Private app As Application

        Public ReadOnly Property ShapeRange() As Shape
            Get
                Return Me
            End Get
        End Property

        Friend Sub New(ByVal app As Application)
            Me.app = app
        End Sub

        Public Function [Select]() As Object
            app.Selection = Me
            Return True
        End Function
    End Class

    Public Class Shapes
        Private ReadOnly app As Application

        Friend Sub New(ByVal app As Application)
            Me.app = app
        End Sub

        ''' <summary>
        ''' The coordinates are ignored and the line is not kept anywhere in this stub, whereas
        ''' Excel adds a line shape between those points.
        ''' </summary>
        Public Function AddLine(ByVal BeginX As Single, ByVal BeginY As Single, ByVal EndX As Single, ByVal EndY As Single) As Shape
            Return New Shape(app)
        End Function
    End Class

End Namespace
