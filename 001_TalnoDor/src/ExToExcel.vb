' Copies a DataGridView's headers and cells into a new Excel workbook through COM interop,
' advancing a DotNetBar progress bar once per row. It then asks for a file name, saves the sheet
' as .xls under the DocumentsPath setting and opens it. The constructor only stores the grid, the
' default name and the progress bar, so Export does all the work and releases the COM objects it
' created.
Imports Microsoft.Office.Interop.excel
Imports System.Runtime.InteropServices
Public Class ExToExcel
    Private DGView As DataGridView
    Private SpreadsheetName As String
    Private PBar As DevComponents.DotNetBar.ProgressBarItem
    Public Function Export() As Boolean
        Try
            Dim S As String
            Dim Col As Integer
            Dim R As Integer
            Try
                Dim oEXLAPP As Microsoft.Office.Interop.Excel.Application
                Dim oEXLBOOK As Microsoft.Office.Interop.Excel.Workbook
                Dim oEXLSHEET As Microsoft.Office.Interop.Excel.Worksheet
                Dim oValue As Object = System.Reflection.Missing.Value
                oEXLAPP = New Microsoft.Office.Interop.Excel.ApplicationClass
                oEXLBOOK = oEXLAPP.Workbooks.Add(oValue)
                oEXLSHEET = oEXLBOOK.Sheets("sheet1")
                PBar.Visible = True
                PBar.Maximum = DGView.RowCount - 2
                For Col = 0 To DGView.ColumnCount - 1
                    'the column names can be defined using the properties as follow:
                    oEXLSHEET.Cells(1, Col + 1) = DGView.Columns(Col).HeaderText

                Next

                R = 0
                ' Sheet row 1 holds the headers, so grid row R goes to sheet row R + 2.
                For row = 1 To DGView.RowCount
                    For Col = 0 To DGView.ColumnCount - 1
                        ' A cell whose Value is Nothing is written as an empty string.
                        oEXLSHEET.Cells(row + 1, Col + 1) = Convert.ToString(DGView.Item(Col, R).Value)
                    Next
                    R = R + 1
                    PBar.Value += 1
                Next
                ' InputBox gives an empty string both on Cancel and for a blank entry, and either
                ' way the default name is used; typing stock saves DocumentsPath\stock.xls.
                S = InputBox("Please Type In what to save the File with or  " + vbNewLine + "Press cancel to Use " + SpreadsheetName)
                If S = "" Then
                    S = SpreadsheetName
                End If
                PBar.Value = 0
                oEXLSHEET.SaveAs(My.Settings.DocumentsPath + "\" + S + ".xls")
                oEXLBOOK.Close()
                oEXLAPP.Quit()
                ' The workbook is closed and Excel quit before their COM references are released.
                releaseObject(oEXLAPP)
                releaseObject(oEXLBOOK)
                releaseObject(oEXLSHEET)
                System.Diagnostics.Process.Start(My.Settings.DocumentsPath + "\" + S + ".xls")
                MsgBox("You can find the file at this path:- " + vbNewLine + My.Settings.DocumentsPath + "\" + S + ".xls")
                Return True
            Catch ex As Exception

                ' Any failure is shown as a message, and Export then ends without a Return, giving
                ' False.
                MsgBox(ex.Message)
            End Try
        Finally

        End Try
    End Function
    ''' <summary>
    ''' ReleaseComObject drops the runtime wrapper's reference. Setting obj to Nothing clears only
    ''' this ByVal copy, and GC.Collect runs whether or not the release failed.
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
    Public Sub New(ByVal DGV As DataGridView, ByVal SSheetName As String, ByRef ProBar As DevComponents.DotNetBar.ProgressBarItem)
        DGView = DGV
        SpreadsheetName = SSheetName
        PBar = ProBar
    End Sub
End Class
