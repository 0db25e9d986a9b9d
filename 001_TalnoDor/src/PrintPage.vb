Imports System.Drawing.Printing

''' <summary>
''' The page drawer of PrintMe, which both constructors attach; TalnoDor and CyvoBex build this one
''' file into their own PrintMe.
''' </summary>
Partial Public Class PrintMe

    ' Text is drawn without a clipping box, which on Mono's printer Graphics can come out smaller than
    ' the text and cut it away; the layout rectangle's width still wraps the text.
    Private Shared ReadOnly Unclipped As New StringFormat(StringFormatFlags.NoClip)

    ''' <summary>
    ''' Draws the logo and header on the first page, then the grid's rows (under its column headers
    ''' on every page) and the totals, or the text's lines, from where the last page stopped, then the
    ''' footer and thank-you message, in the given font inside the margined paper size (the page
    ''' margins when none is given). What does not fit goes on to the next page, the footer too.
    ''' </summary>
    Private Sub PrintMe_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim PFont As Font = If(prntFont, New Font("Times New Roman", 10))
        Dim Area As RectangleF = e.MarginBounds
        If prntMarginedPaperSize IsNot Nothing And prntPaperSize IsNot Nothing Then
            Area = New RectangleF((prntPaperSize.Width - prntMarginedPaperSize.Width) / 2, (prntPaperSize.Height - prntMarginedPaperSize.Height) / 2, prntMarginedPaperSize.Width, prntMarginedPaperSize.Height)
        End If
        ' The page is laid out in points, from the hundredths of an inch that paper sizes are given in:
        ' Mono's printer Graphics places and measures text in points whatever its page unit says.
        e.Graphics.PageUnit = GraphicsUnit.Point
        Area = New RectangleF(Area.X * 0.72F, Area.Y * 0.72F, Area.Width * 0.72F, Area.Height * 0.72F)
        Dim LineHeight As Single = PFont.GetHeight(e.Graphics)
        Dim Footer As String = prntFooter
        If prntIsDatagrid Then Footer = Footer & vbCrLf & prntThankYouMessage
        Dim Bottom As Single = Area.Bottom - TextHeight(e, Footer, PFont, Area.Width)
        Dim Y As Single = Area.Top

        If PageNo = 0 Then
            If prntLogo IsNot Nothing Then
                e.Graphics.DrawImage(prntLogo, Area.Left, Y, 3 * LineHeight, 3 * LineHeight)
                Y += 3 * LineHeight
            End If
            Dim Header As String = prntHeader
            If prntCashier <> "" Then Header = Header & vbCrLf & "Cashier: " & prntCashier & vbCrLf & "Customer: " & prntCustomer & vbCrLf & "Sale Code: " & prntString & vbCrLf & PrntSaleDateTime
            DrawRow(e, {Header}, PFont, Area, Y)
            Y += TextHeight(e, Header, PFont, Area.Width)
        End If
        PageNo += 1

        ' The body, a row of cells a line: the grid's visible columns, or one cell across the page.
        Dim Body As New List(Of String())
        If prntIsDatagrid Then
            Dim Columns As New List(Of DataGridViewColumn)
            For Each Column As DataGridViewColumn In prntDataGrid.Columns
                If Column.Visible Then Columns.Add(Column)
            Next
            For Each Row As DataGridViewRow In prntDataGrid.Rows
                If Not Row.IsNewRow Then Body.Add(Columns.Select(Function(Column) CStr(Row.Cells(Column.Index).FormattedValue)).ToArray())
            Next
            If prntCashier <> "" Then
                Body.Add({"Total Cost: " & TotalCost})
                Body.Add({"Total Paid: " & TotalPaid})
            End If
            If NextRow < Body.Count And Columns.Count > 0 Then
                Dim Headers As String() = Columns.Select(Function(Column) Column.HeaderText).ToArray()
                Dim HeaderFont As New Font(PFont, FontStyle.Bold)
                DrawRow(e, Headers, HeaderFont, Area, Y)
                Y += RowHeight(e, Headers, HeaderFont, Area)
            End If
        ElseIf prntIsString And prntString <> "" Then
            For Each Line As String In prntString.Split({vbCrLf, vbLf}, StringSplitOptions.None)
                Body.Add({Line})
            Next
        End If
        Dim PageTop As Single = Y

        ' NextRow counts the lines of the body already printed.
        Do While NextRow < Body.Count
            Dim Height As Single = Math.Max(LineHeight, RowHeight(e, Body(NextRow), PFont, Area))
            If Y + Height > Bottom And Y > PageTop Then
                e.HasMorePages = True
                Exit Sub
            End If
            DrawRow(e, Body(NextRow), PFont, Area, Y)
            Y += Height
            NextRow += 1
        Loop
        If Y > Bottom And Y > Area.Top Then
            ' The footer goes alone on the next page.
            e.HasMorePages = True
            Exit Sub
        End If

        DrawRow(e, {Footer}, PFont, Area, Bottom)
        e.HasMorePages = False
        NextRow = 0
        PageNo = 0
    End Sub

    ''' <summary>Draws a row's cells side by side across the area, each wrapped to its share of the width.</summary>
    Private Sub DrawRow(ByVal e As PrintPageEventArgs, ByVal Cells As String(), ByVal PFont As Font, ByVal Area As RectangleF, ByVal Top As Single)
        Dim Width As Single = Area.Width / Cells.Length
        For i As Integer = 0 To Cells.Length - 1
            e.Graphics.DrawString(Cells(i), PFont, Brushes.Black, New RectangleF(Area.Left + i * Width, Top, Width, 0), Unclipped)
        Next
    End Sub

    ''' <summary>The height a row takes: that of its tallest cell.</summary>
    Private Function RowHeight(ByVal e As PrintPageEventArgs, ByVal Cells As String(), ByVal PFont As Font, ByVal Area As RectangleF) As Single
        Return Cells.Max(Function(Cell) TextHeight(e, Cell, PFont, Area.Width / Cells.Length))
    End Function

    ''' <summary>The height that text wrapped to Width takes.</summary>
    Private Function TextHeight(ByVal e As PrintPageEventArgs, ByVal Text As String, ByVal PFont As Font, ByVal Width As Single) As Single
        Return e.Graphics.MeasureString(Text, PFont, New SizeF(Width, 0), Unclipped).Height
    End Function
End Class
