' Stand-in for Microsoft.Office.Interop.Excel (the COM interface of Microsoft Excel, a host
' program that is not installed here): a workbook model that keeps the cells a program writes
' and, on Worksheet.SaveAs, writes them to the given path as tab-separated text (one line per
' row number from 1 to the last row used, one column per column number from 1 to the last
' column used; empty cells stay empty).
Imports System.IO
Imports System.Text

Namespace Microsoft.Office.Interop.Excel

    ''' <summary>Excel itself: holds the open workbooks.</summary>
    Public Class Application
        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property Workbooks As Workbooks
        Public Property Visible As Boolean

        ''' <summary>Ends this Excel: its workbooks are dropped.</summary>
        Public Sub Quit()
            Workbooks.Close()
        End Sub
    End Class

    ''' <summary>The creatable class of Application (New ApplicationClass).</summary>
    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Private ReadOnly _books As New List(Of Workbook)
        Private ReadOnly _app As Application

        Friend Sub New(app As Application)
            _app = app
        End Sub

        ''' <summary>A new workbook with the sheets Sheet1, Sheet2 and Sheet3 (the template argument is ignored).</summary>
        Public Function Add(Optional Template As Object = Nothing) As Workbook
            Dim wb As New Workbook(_app)
            _books.Add(wb)
            Return wb
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return _books.Count
            End Get
        End Property

        ''' <summary>The workbook at a 1-based position.</summary>
        Default Public ReadOnly Property Item(index As Object) As Workbook
            Get
                Return _books(CInt(index) - 1)
            End Get
        End Property

        Public Sub Close()
            _books.Clear()
        End Sub
    End Class

    Public Class Workbook
        Friend Sub New(app As Application)
            Me.Application = app
            Sheets = New Sheets()
            For i As Integer = 1 To 3
                Sheets.AddSheet("Sheet" & i)
            Next
        End Sub

        Public ReadOnly Property Application As Application
        Public ReadOnly Property Sheets As Sheets

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return Sheets
            End Get
        End Property

        ''' <summary>Closes the workbook (nothing is saved by Close).</summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional Filename As Object = Nothing, Optional RouteWorkbook As Object = Nothing)
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly _sheets As New List(Of Worksheet)

        Friend Sub AddSheet(name As String)
            _sheets.Add(New Worksheet(name))
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _sheets.Count
            End Get
        End Property

        ''' <summary>A sheet by 1-based number or by name (any case).</summary>
        Default Public ReadOnly Property Item(index As Object) As Worksheet
            Get
                If TypeOf index Is String Then
                    For Each ws As Worksheet In _sheets
                        If String.Equals(ws.Name, CStr(index), StringComparison.OrdinalIgnoreCase) Then Return ws
                    Next
                    Throw New ArgumentException("There is no sheet named " & CStr(index) & ".")
                End If
                Return _sheets(CInt(index) - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly _values As New Dictionary(Of Long, Object)

        Friend Sub New(name As String)
            Me.Name = name
            Cells = New Range(Me, 1, 1)
        End Sub

        Public Property Name As String

        ''' <summary>All cells: Cells(row, column) = value and Cells(row, column).Value = value both set a cell.</summary>
        Public ReadOnly Property Cells As Range

        Private Shared Function Key(row As Integer, col As Integer) As Long
            Return CLng(row) * 100000L + col
        End Function

        Friend Function GetValue(row As Integer, col As Integer) As Object
            Dim v As Object = Nothing
            _values.TryGetValue(Key(row, col), v)
            Return v
        End Function

        Friend Sub SetValue(row As Integer, col As Integer, value As Object)
            If row < 1 OrElse col < 1 Then Throw New ArgumentOutOfRangeException("row/column", "Rows and columns start at 1.")
            If value Is Nothing Then _values.Remove(Key(row, col)) Else _values(Key(row, col)) = value
        End Sub

        ''' <summary>The highest row and column numbers that hold a value.</summary>
        Friend ReadOnly Property UsedSize As Size
            Get
                Dim r As Integer = 0, c As Integer = 0
                For Each k As Long In _values.Keys
                    r = Math.Max(r, CInt(k \ 100000L))
                    c = Math.Max(c, CInt(k Mod 100000L))
                Next
                Return New Size(c, r)
            End Get
        End Property

        ''' <summary>Writes the cells to Filename as tab-separated text (the other arguments are ignored).</summary>
        Public Sub SaveAs(Filename As String, Optional FileFormat As Object = Nothing, Optional Password As Object = Nothing,
                          Optional WriteResPassword As Object = Nothing, Optional ReadOnlyRecommended As Object = Nothing,
                          Optional CreateBackup As Object = Nothing, Optional AddToMru As Object = Nothing,
                          Optional TextCodepage As Object = Nothing, Optional TextVisualLayout As Object = Nothing,
                          Optional Local As Object = Nothing)
            Dim used As Size = UsedSize
            Dim sb As New StringBuilder()
            For r As Integer = 1 To used.Height
                For c As Integer = 1 To used.Width
                    If c > 1 Then sb.Append(ControlChars.Tab)
                    Dim v As Object = GetValue(r, c)
                    If v IsNot Nothing Then sb.Append(Convert.ToString(v).Replace(ControlChars.Tab, " "c).Replace(ControlChars.Cr, " "c).Replace(ControlChars.Lf, " "c))
                Next
                sb.Append(ControlChars.CrLf)
            Next
            File.WriteAllText(Filename, sb.ToString(), New UTF8Encoding(False))
        End Sub
    End Class

    ''' <summary>A cell, or (for Worksheet.Cells) the whole sheet whose Item(row, column) is a cell.</summary>
    Public Class Range
        Private ReadOnly _sheet As Worksheet
        Private ReadOnly _row As Integer
        Private ReadOnly _column As Integer

        Friend Sub New(sheet As Worksheet, row As Integer, column As Integer)
            _sheet = sheet
            _row = row
            _column = column
        End Sub

        ''' <summary>The cell RowIndex, ColumnIndex counted from this range's top-left cell (1, 1). Setting it sets that cell's value.</summary>
        Default Public Property Item(RowIndex As Object, ColumnIndex As Object) As Object
            Get
                Return New Range(_sheet, _row + CInt(RowIndex) - 1, _column + CInt(ColumnIndex) - 1)
            End Get
            Set(value As Object)
                Dim r As New Range(_sheet, _row + CInt(RowIndex) - 1, _column + CInt(ColumnIndex) - 1)
                Dim other = TryCast(value, Range)
                r.Value = If(other IsNot Nothing, other.Value, value)
            End Set
        End Property

        ''' <summary>The value of the range's top-left cell.</summary>
        Public Property Value As Object
            Get
                Return _sheet.GetValue(_row, _column)
            End Get
            Set(v As Object)
                _sheet.SetValue(_row, _column, v)
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return Convert.ToString(Value)
        End Function
    End Class

End Namespace
