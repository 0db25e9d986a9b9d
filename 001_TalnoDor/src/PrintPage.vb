Imports System.Drawing.Printing

''' <summary>
''' The page drawer of PrintMe, which both constructors attach; TalnoDor and CyvoBex build this one
''' file into their own PrintMe.
''' </summary>
Partial Public Class PrintMe

    ''' <summary>
    ''' Draws the logo and header on the first page, then the grid's rows or the text from where the
    ''' last page stopped, then the footer and thank-you message, in the given font inside the
    ''' margined paper size (the page margins when none is given).
    ''' </summary>
    Private Sub PrintMe_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim PFont As Font = If(prntFont, New Font("Times New Roman", 10))
        Dim Area As RectangleF = e.MarginBounds
        If prntMarginedPaperSize IsNot Nothing And prntPaperSize IsNot Nothing Then
            Area = New RectangleF((prntPaperSize.Width - prntMarginedPaperSize.Width) / 2, (prntPaperSize.Height - prntMarginedPaperSize.Height) / 2, prntMarginedPaperSize.Width, prntMarginedPaperSize.Height)
        End If
        Dim LineHeight As Single = PFont.GetHeight(e.Graphics)
        Dim Footer As String = prntFooter
        If prntIsDatagrid Then Footer = Footer & vbCrLf & prntThankYouMessage
        Dim Bottom As Single = Area.Bottom - e.Graphics.MeasureString(Footer, PFont, CInt(Area.Width)).Height
        Dim Y As Single = Area.Top

        If PageNo = 0 Then
            If prntLogo IsNot Nothing Then
                e.Graphics.DrawImage(prntLogo, Area.Left, Y, 3 * LineHeight, 3 * LineHeight)
                Y += 3 * LineHeight
            End If
            Dim Header As String = prntHeader
            If prntCashier <> "" Then Header = Header & vbCrLf & "Cashier: " & prntCashier & vbCrLf & "Customer: " & prntCustomer & vbCrLf & "Sale Code: " & prntString & vbCrLf & PrntSaleDateTime
            Y += DrawText(e, Header, PFont, Area, Y)
        End If
        PageNo += 1

        If prntIsDatagrid Then
            Dim Columns As New List(Of DataGridViewColumn)
            For Each Column As DataGridViewColumn In prntDataGrid.Columns
                If Column.Visible Then Columns.Add(Column)
            Next
            Dim Width As Single = Area.Width / Math.Max(1, Columns.Count)
            For i As Integer = 0 To Columns.Count - 1
                e.Graphics.DrawString(Columns(i).HeaderText, New Font(PFont, FontStyle.Bold), Brushes.Black, New RectangleF(Area.Left + i * Width, Y, Width, LineHeight))
            Next
            Y += LineHeight
            Do While NextRow < prntDataGrid.Rows.Count
                If Y + LineHeight > Bottom Then
                    e.HasMorePages = True
                    Exit Sub
                End If
                For i As Integer = 0 To Columns.Count - 1
                    e.Graphics.DrawString(CStr(prntDataGrid.Rows(NextRow).Cells(Columns(i).Index).FormattedValue), PFont, Brushes.Black, New RectangleF(Area.Left + i * Width, Y, Width, LineHeight))
                Next
                Y += LineHeight
                NextRow += 1
            Loop
            If prntCashier <> "" Then Y += DrawText(e, "Total Cost: " & TotalCost & vbCrLf & "Total Paid: " & TotalPaid, PFont, Area, Y)
        ElseIf prntIsString And prntString <> "" Then
            ' For text NextRow counts the characters already printed.
            Dim Fitted, Lines As Integer
            Dim Rest As String = prntString.Substring(NextRow)
            e.Graphics.MeasureString(Rest, PFont, New SizeF(Area.Width, Math.Max(LineHeight, Bottom - Y)), StringFormat.GenericTypographic, Fitted, Lines)
            Y += DrawText(e, Rest.Substring(0, Fitted), PFont, Area, Y)
            NextRow += Fitted
            If NextRow < prntString.Length Then
                e.HasMorePages = True
                Exit Sub
            End If
        End If

        DrawText(e, Footer, PFont, Area, Math.Max(Y, Bottom))
        e.HasMorePages = False
        NextRow = 0
        PageNo = 0
    End Sub

    ''' <summary>Draws wrapped text at Top and returns the height it took.</summary>
    Private Function DrawText(ByVal e As PrintPageEventArgs, ByVal Text As String, ByVal PFont As Font, ByVal Area As RectangleF, ByVal Top As Single) As Single
        Dim Height As Single = e.Graphics.MeasureString(Text, PFont, CInt(Area.Width)).Height
        e.Graphics.DrawString(Text, PFont, Brushes.Black, New RectangleF(Area.Left, Top, Area.Width, Height))
        Return Height
    End Function
End Class
