' Exports a DataGridView's headers and cell text to a new Excel worksheet through COM interop,
' advancing a DotNetBar progress bar once per row. It then asks for a file name, saves the sheet
' as .xls under My.Settings.DocumentsPath and opens it. The grid, default name and progress bar
' are fixed by the constructor, and releaseObject frees the COM objects after Excel quits.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Public Class ExToExcel
    Private DGView As DataGridView
    Private SpreadsheetName As String
    Dim PBar As DevComponents.DotNetBar.ProgressBarItem

    Public Function Export() As Boolean
        Try
            Dim dr As Integer = 0
            Dim xlapp As Excel.Application
            Dim xlwholk As Excel.Workbook
            Dim xlsheet As Excel.Worksheet
            Dim Savval As Object
            Try

                xlapp = New Excel.Application
                Savval = System.Reflection.Missing.Value
                xlapp = New Microsoft.Office.Interop.Excel.Application
                xlwholk = xlapp.Workbooks.Add(Savval)
                xlsheet = xlwholk.Sheets("sheet1")
                PBar.Visible = True

                Dim iCount As Integer = DGView.RowCount - 1
                PBar.Maximum = iCount
                For i = 0 To DGView.ColumnCount - 1
                    ' Excel cells are 1-based, so grid column 0 goes to sheet column 1 of the
                    ' header row.
                    xlsheet.Cells(1, i + 1) = DGView.Columns(i).HeaderText
                Next

                ' Sheet row 1 holds the headers, so grid row dr = r - 1 goes to sheet row r + 1;
                ' for example, grid row 0 lands in Excel row 2.
                For r = 1 To DGView.RowCount
                    For c = 0 To DGView.ColumnCount - 1
                        ' A cell whose Value is Nothing is written as an empty string.
                        xlsheet.Cells(r + 1, c + 1) = Convert.ToString(DGView.Item(c, dr).Value)
                    Next
                    dr += 1
                    PBar.Value += 1
                Next
                Dim FName As String = InputBox("Please Type In what to save the File with or  " + vbCrLf + "Press cancel to Use " + "" + SpreadsheetName, "")
                ' InputBox also returns an empty string on Cancel, so both cases fall back to
                ' SpreadsheetName.
                If FName = "" Then FName = SpreadsheetName
                PBar.Value = 0
                xlsheet.SaveAs(My.Settings.DocumentsPath + "\" + FName + ".xls")
                xlwholk.Close()
                xlapp.Quit()
                releaseObject(xlapp)
                releaseObject(xlwholk)
                releaseObject(xlsheet)
                Process.Start(My.Settings.DocumentsPath + "\" + FName + ".xls")
                MsgBox("You can find the file at this path:- " + vbCrLf + My.Settings.DocumentsPath + "\" + FName + ".xls")
                ' On an exception the message is shown and the function falls through, returning
                ' the Boolean default, False.
                Return True
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Releases the COM wrapper's reference, then forces a collection in Finally whether or not the
    ''' release threw.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub
    ''' <summary>
    ''' Only the progress bar reference is stored; Export drives its Visible, Maximum and Value.
    ''' </summary>
    Public Sub New(ByVal DGV As DataGridView, ByVal SSheetName As String, ByRef ProBar As DevComponents.DotNetBar.ProgressBarItem)
        DGView = DGV
        SpreadsheetName = SSheetName
        PBar = ProBar
    End Sub
End Class
