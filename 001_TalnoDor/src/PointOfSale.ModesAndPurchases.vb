' Saves the current cart to a per-day receipt file, works out a sale mode from four check boxes,
' edits the cart grid, loads past purchases into the summary grid and sends grids to the printer.
' Cart rows live in SellingCartDataGridView. WriteSalesText turns them into a text file under a
' folder named from the day of year and the year. Double-clicking a summary row uses the same
' day-and-year key to reload a former sale into the cart. The four check box handlers run one
' decision chain, so SaleMode and StatusLabel always reflect all four boxes together. Queries
' reuse the shared ADA adapter and Acon connection, and the print buttons share paper sizes and
' the font from printFont.
Imports System.Drawing.Text
Imports System.Drawing.Printing
Partial Public Class PointOfSale
    Inherits BgForm1
#Region " Creating Sale's file "
    ''' <summary>
    ''' Returns the full path of the written file. The path is DDir, then a folder made by joining
    ''' DayOfYear and Year as text, then the customer text plus ".Sales". For example, day 36 of
    ''' 2011 gives the folder "362011", and a customer text of "Customer: 12" gives the file
    ''' "Customer  12.Sales".
    ''' </summary>
    Private Function WriteSalesText() As String

        ' The folder must exist before the first WriteAllText below, which writes into it rather
        ' than creating it.
        If My.Computer.FileSystem.DirectoryExists(DDir & "\" & Today.DayOfYear & Today.Year) Then
        Else
            My.Computer.FileSystem.CreateDirectory(DDir & "\" & Today.DayOfYear & Today.Year)
        End If

        Dim FileName As String
        ' The colon from the "Customer: " prefix cannot appear in a Windows file name, so it
        ' becomes a space here. That leaves two spaces before the number.
        Dim TxtFile As String = CustomerTextBox.Text.Replace("Customer:", "Customer ")
        FileName = DDir & "\" & Today.DayOfYear & Today.Year & "\" & TxtFile & ".Sales"
        ' r counts every grid row. c is the last column index, and the inner loop stops at c - 1,
        ' so the final column is not written to the file.
        Dim r As Integer = SellingCartDataGridView.Rows.Count
        Dim c As Integer = SellingCartDataGridView.Columns.Count - 1
        Dim Data(c) As String
        Dim j As Integer = 1

        Dim FirstLine As String = My.Settings.ShopName & " " & My.Settings.GenericName

        Dim txt As String
        ' Append is False only here, so saving the same customer twice on one day replaces the old
        ' file. Every later write appends.
        My.Computer.FileSystem.WriteAllText(FileName, "", False)
        For row As Integer = 0 To r - 1
            For Col As Integer = 0 To c - 1
                ' Value is an Object converted implicitly to String. A cell holding Nothing
                ' becomes Nothing, and the & operator treats that as an empty string.
                txt = SellingCartDataGridView.Item(Col, row).Value
                ' The layout depends on column order. ItemName ends a line, so any columns after
                ' it start a new line. Price is padded with a tab on each side, and every other
                ' cell is followed by a tab.
                If SellingCartDataGridView.Columns(Col).Name = "ItemName" Then
                    My.Computer.FileSystem.WriteAllText(FileName, txt & vbCrLf, True)
                ElseIf SellingCartDataGridView.Columns(Col).Name = "Price" Then
                    My.Computer.FileSystem.WriteAllText(FileName, vbTab & txt & vbTab, True)
                Else
                    My.Computer.FileSystem.WriteAllText(FileName, txt & vbTab, True)
                End If

            Next
            ' Closes each row with a line break, which leaves a blank line after rows whose
            ' ItemName came last.
            My.Computer.FileSystem.WriteAllText(FileName, vbCrLf, True)
        Next
        ' This loop runs exactly once and adds one blank line between the item rows and the
        ' totals.
        For j = 1 To 1
            My.Computer.FileSystem.WriteAllText(FileName, vbCrLf, True)
        Next


        ' Both totals are copied verbatim from the text boxes. An empty box gives a label with
        ' nothing after the colon.
        Dim TotalPaid As String = "Total Paid is : " & (TotalPaidTextBox.Text)
        Dim TotalCost As String = "Total Cost is : " & (TotalCostTextBox.Text)

        My.Computer.FileSystem.WriteAllText(FileName, vbCrLf & TotalCost & vbCrLf & TotalPaid & vbCrLf & vbCrLf, True)
        My.Computer.FileSystem.WriteAllText(FileName, "---------------------------------------------------------------------------" & vbCrLf, True)
        ' Now is turned into text using the current culture's date and time format.
        My.Computer.FileSystem.WriteAllText(FileName, "Sales was Made  at - " & (Now) & vbCrLf, True)
        My.Computer.FileSystem.WriteAllText(FileName, "Sales Person " & StaffName & vbCrLf, True)
        ' The thank-you text is written without a trailing line break, so the extra note below
        ' supplies its own leading vbCrLf.
        My.Computer.FileSystem.WriteAllText(FileName, My.Settings.POSTnkYou, True)
        ' An empty extra note adds nothing to the file, not even a blank line.
        If My.Settings.POSXtraNote = "" Then

        Else
            My.Computer.FileSystem.WriteAllText(FileName, vbCrLf & My.Settings.POSXtraNote, True)
        End If
        Return FileName
    End Function


    Private Sub testButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Removes the selected cart row and then rewrites the first column as 1 to n so the numbering
    ''' has no gaps. For example, deleting row 2 of 4 renumbers the last two rows as 2 and 3.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SellingCartDataGridView.Rows.RemoveAt(SellingCartDataGridView.CurrentRow.Index)
        Dim i As Integer = 0
        For i = 0 To SellingCartDataGridView.RowCount - 1
            SellingCartDataGridView.Rows(i).Cells(0).Value = i + 1
        Next

        TotalItemsOnCartLabel.Text = "Total Number of Items on Cart:     " & SellingCartDataGridView.RowCount
    End Sub

    ''' <summary>
    ''' WSCheckBox, RTLCheckBox, CSTNButton and SMKTCheckBox map to SaleMode as follows: W alone
    ''' gives 1, R alone 2, S alone 3, R+S 4, R+C 5, R+C+S 7 and W+C 8. The second branch tests only
    ''' W and R, and it runs before the later branches. So any state with both of them checked ends
    ''' as 0 with "Invalid Mode". C alone also gives 0. Combinations not listed, such as none
    ''' checked or W+S, leave SaleMode and the status text as they were.
    ''' </summary>
    Private Sub WSCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles WSCheckBox.CheckedChanged
        If WSCheckBox.Checked = True And RTLCheckBox.Checked = False And CSTNButton.Checked = False And SMKTCheckBox.Checked = False Then
            SaleMode = 1
            StatusLabel.Text = "Selling Wholesales Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And CSTNButton.Checked = False And SMKTCheckBox.Checked = False Then
            SaleMode = 2
            StatusLabel.Text = "Selling Retail Only"

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = False And CSTNButton.Checked = False And SMKTCheckBox.Checked = True Then
            SaleMode = 3
            StatusLabel.Text = "Selling Supermarket Only"


        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And CSTNButton.Checked = False And SMKTCheckBox.Checked = True Then
            SaleMode = 4
            StatusLabel.Text = "Selling Retail And Supermarket Only"

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And CSTNButton.Checked = True And SMKTCheckBox.Checked = False Then

            SaleMode = 5
            StatusLabel.Text = "Selling Retail And Medicort Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True And CSTNButton.Checked = True And SMKTCheckBox.Checked = False Then
            SaleMode = 6
            StatusLabel.Text = "Selling Retail, Wholesale And Medicort Only"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And CSTNButton.Checked = True And SMKTCheckBox.Checked = True Then
            SaleMode = 7
            StatusLabel.Text = "Selling Retail, Medicort And Supermarket Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = False And CSTNButton.Checked = True And SMKTCheckBox.Checked = False Then
            SaleMode = 8
            StatusLabel.Text = "Wholesale And Medicort Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True And CSTNButton.Checked = True And SMKTCheckBox.Checked = True Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = False And CSTNButton.Checked = True And SMKTCheckBox.Checked = False Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"

        End If
    End Sub

    ''' <summary>
    ''' Runs the same mode chain as the WS handler, then also switches the Medicort list and the
    ''' customer box to match the C box.
    ''' </summary>
    Private Sub CSTNCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CSTNButton.CheckedChanged
        If WSCheckBox.Checked = True And RTLCheckBox.Checked = False And CSTNButton.Checked = False And SMKTCheckBox.Checked = False Then
            SaleMode = 1
            StatusLabel.Text = "Selling Wholesales Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And CSTNButton.Checked = False And SMKTCheckBox.Checked = False Then
            SaleMode = 2
            StatusLabel.Text = "Selling Retail Only"

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = False And CSTNButton.Checked = False And SMKTCheckBox.Checked = True Then
            SaleMode = 3
            StatusLabel.Text = "Selling Supermarket Only"


        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And CSTNButton.Checked = False And SMKTCheckBox.Checked = True Then
            SaleMode = 4
            StatusLabel.Text = "Selling Retail And Supermarket Only"

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And CSTNButton.Checked = True And SMKTCheckBox.Checked = False Then

            SaleMode = 5
            StatusLabel.Text = "Selling Retail And Medicort Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True And CSTNButton.Checked = True And SMKTCheckBox.Checked = False Then
            SaleMode = 6
            StatusLabel.Text = "Selling Retail, Wholesale And Medicort Only"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And CSTNButton.Checked = True And SMKTCheckBox.Checked = True Then
            SaleMode = 7
            StatusLabel.Text = "Selling Retail, Medicort And Supermarket Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = False And CSTNButton.Checked = True And SMKTCheckBox.Checked = False Then
            SaleMode = 8
            StatusLabel.Text = "Wholesale And Medicort Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True And CSTNButton.Checked = True And SMKTCheckBox.Checked = True Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"""

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = False And CSTNButton.Checked = True And SMKTCheckBox.Checked = False Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"

        End If
        ' When checked, the Medicort list can be used and the customer text cannot be typed into.
        ' When cleared, both the list and the customer box are disabled.
        If CSTNButton.Checked = True Then
            Me.MedicortComboBox.Enabled = True
            Me.CustomerTextBox.TextBox.ReadOnly = True
        ElseIf CSTNButton.Checked = False Then
            Me.MedicortComboBox.Enabled = False
            Me.CustomerTextBox.Enabled = False
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = False And CSTNButton.Checked = True And SMKTCheckBox.Checked = False Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"


        End If

    End Sub

    ''' <summary>
    ''' Uses the same chain as the other three handlers, so changing the R box alone recomputes
    ''' SaleMode from all four boxes.
    ''' </summary>
    Private Sub RTLCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RTLCheckBox.CheckedChanged
        If WSCheckBox.Checked = True And RTLCheckBox.Checked = False And CSTNButton.Checked = False And SMKTCheckBox.Checked = False Then
            SaleMode = 1
            StatusLabel.Text = "Selling Wholesales Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And CSTNButton.Checked = False And SMKTCheckBox.Checked = False Then
            SaleMode = 2
            StatusLabel.Text = "Selling Retail Only"

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = False And CSTNButton.Checked = False And SMKTCheckBox.Checked = True Then
            SaleMode = 3
            StatusLabel.Text = "Selling Supermarket Only"


        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And CSTNButton.Checked = False And SMKTCheckBox.Checked = True Then
            SaleMode = 4
            StatusLabel.Text = "Selling Retail And Supermarket Only"

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And CSTNButton.Checked = True And SMKTCheckBox.Checked = False Then

            SaleMode = 5
            StatusLabel.Text = "Selling Retail And Medicort Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True And CSTNButton.Checked = True And SMKTCheckBox.Checked = False Then
            SaleMode = 6
            StatusLabel.Text = "Selling Retail, Wholesale And Medicort Only"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And CSTNButton.Checked = True And SMKTCheckBox.Checked = True Then
            SaleMode = 7
            StatusLabel.Text = "Selling Retail, Medicort And Supermarket Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = False And CSTNButton.Checked = True And SMKTCheckBox.Checked = False Then
            SaleMode = 8
            StatusLabel.Text = "Wholesale And Medicort Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True And CSTNButton.Checked = True And SMKTCheckBox.Checked = True Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = False And CSTNButton.Checked = True And SMKTCheckBox.Checked = False Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"

        End If

    End Sub

    ''' <summary>
    ''' Uses the same chain again for the S box. For example, with R already checked, checking S
    ''' gives mode 4.
    ''' </summary>
    Private Sub SMKTCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SMKTCheckBox.CheckedChanged
        If WSCheckBox.Checked = True And RTLCheckBox.Checked = False And CSTNButton.Checked = False And SMKTCheckBox.Checked = False Then
            SaleMode = 1
            StatusLabel.Text = "Selling Wholesales Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And CSTNButton.Checked = False And SMKTCheckBox.Checked = False Then
            SaleMode = 2
            StatusLabel.Text = "Selling Retail Only"

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = False And CSTNButton.Checked = False And SMKTCheckBox.Checked = True Then
            SaleMode = 3
            StatusLabel.Text = "Selling Supermarket Only"


        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And CSTNButton.Checked = False And SMKTCheckBox.Checked = True Then
            SaleMode = 4
            StatusLabel.Text = "Selling Retail And Supermarket Only"

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And CSTNButton.Checked = True And SMKTCheckBox.Checked = False Then

            SaleMode = 5
            StatusLabel.Text = "Selling Retail And Medicort Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True And CSTNButton.Checked = True And SMKTCheckBox.Checked = False Then
            SaleMode = 6
            StatusLabel.Text = "Selling Retail, Wholesale And Medicort Only"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And CSTNButton.Checked = True And SMKTCheckBox.Checked = True Then
            SaleMode = 7
            StatusLabel.Text = "Selling Retail, Medicort And Supermarket Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = False And CSTNButton.Checked = True And SMKTCheckBox.Checked = False Then
            SaleMode = 8
            StatusLabel.Text = "Wholesale And Medicort Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True And CSTNButton.Checked = True And SMKTCheckBox.Checked = True Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = False And CSTNButton.Checked = True And SMKTCheckBox.Checked = False Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"

        End If

    End Sub
    ''' <summary>
    ''' The font family is fixed as Arial. The size is in GraphicsUnit.Document, which is 1/300
    ''' inch, so the callers' value of 25 gives 25/300 = 1/12 inch, about 6 points.
    ''' </summary>
    Public Function printFont(ByVal size As Double, ByVal Fstyle As FontStyle, ByVal fFamily As Integer) As Font
        Dim fonts As New InstalledFontCollection
        Dim fnt As Font
        fnt = New Font("Arial", size, Fstyle, GraphicsUnit.Document, 255)
        Return fnt
    End Function


    ''' <summary>
    ''' ShowDialog blocks until NewCustomer closes, so FillCustomers runs after any customer has
    ''' been entered there.
    ''' </summary>
    Private Sub NewCustomerButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewCustomerButtonItem.Click
        NewCustomer.ShowInTaskbar = False
        NewCustomer.MaximizeBox = False
        NewCustomer.MinimizeBox = False
        NewCustomer.ShowDialog()
        FillCustomers()
    End Sub

    ''' <summary>
    ''' An empty selection leaves the customer text unchanged. Otherwise the chosen name becomes the
    ''' customer text, which WriteSalesText later uses as the file name.
    ''' </summary>
    Private Sub SetButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetButtonItem.Click
        If CustomersComboBoxItem.Text = "" Then
            'Nothing
        Else
            CustomerTextBox.Text = CustomersComboBoxItem.Text
            Dim data(8) As String
            For Each Row In Customers.Rows

            Next
        End If
    End Sub

    ''' <summary>
    ''' This prefix is the one WriteSalesText rewrites. For example, SaleNo 57 gives the file name
    ''' "Customer  57.Sales".
    ''' </summary>
    Private Sub SerialButtonItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SerialButtonItem.Click

        CustomerTextBox.Text = "Customer: " & SaleNo
    End Sub

    ''' <summary>
    ''' Loads today's purchases into the summary grid and replaces whatever it showed before. On any
    ''' error, the message box shows the short message and the status bar shows the full exception
    ''' text.
    ''' </summary>
    Private Sub OldSalesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OldSalesToolStripMenuItem.Click
        Dim Table As New DataTable
        Try
            ADA = New MySql.Data.MySqlClient.MySqlDataAdapter(Queries.GetCustPurchases(Today, Nothing), Acon)
            ADA.Fill(Table)
            SummaryDataGridView.DataSource = Table
        Catch ex As Exception
            MsgBox(ex.Message)
            StatusLabel.Text = ex.ToString
        End Try
    End Sub

    ''' <summary>
    ''' Asks for the day before Today, which is Today.AddDays(-1), using the same query builder and
    ''' display as the handler above.
    ''' </summary>
    Private Sub TodayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TodayToolStripMenuItem.Click
        Dim Table As New DataTable
        Try
            Dim Datee As Date
            Datee = Today.AddDays(-1)
            ADA = New MySql.Data.MySqlClient.MySqlDataAdapter(Queries.GetCustPurchases(Datee, Nothing), Acon)
            ADA.Fill(Table)
            SummaryDataGridView.DataSource = Table
        Catch ex As Exception
            MsgBox(ex.Message)
            StatusLabel.Text = ex.ToString
        End Try
    End Sub

    Private Sub SelectDateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectDateToolStripMenuItem.Click
        Try
            ' InputBox returns an empty string on Cancel, which cannot be parsed as a date. So Cancel and
            ' malformed dates both end in the format catch below with the same message. The text is
            ' read in the month-first order shown in the prompt.
            Dim InputDate As Date = Date.Parse(InputBox("Please Enter the Begining Date using the Format Below" & vbNewLine & "MM/DD/YYYY as in 1/1/2011"), System.Globalization.CultureInfo.InvariantCulture)
            Dim Table As New DataTable
            ' Runs the same purchases query as the fixed-date handlers, but for the date that was
            ' typed in.
            ADA = New MySql.Data.MySqlClient.MySqlDataAdapter(Queries.GetCustPurchases(CDate(InputDate), Nothing), Acon)
            ADA.Fill(Table)
            SummaryDataGridView.DataSource = Table
        Catch ex As FormatException
            MsgBox("You Entered an Invalid Input")
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Cell index 2 of the selected summary row is read as the sale code. If no row is selected,
    ''' the exception goes to the generic catch. The code is passed as a parameter, not joined into
    ''' the SQL text. The result replaces the summary grid with item-level columns that include no
    ''' SaleCode or DateSold, so double-clicking those rows does nothing.
    ''' </summary>
    Private Sub ReturnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReturnToolStripMenuItem.Click
        Dim Table As New DataTable
        Try
            Dim ChosenSaleCode As String = SummaryDataGridView.CurrentRow.Cells(2).Value
            ADA = New MySql.Data.MySqlClient.MySqlDataAdapter("SELECT Items.ItemName, DailySales.Price, DailySales.NumberSold, DailySales.TotalCost,DailySales.StaffName From DailySales INNER JOIN Items ON DailySales.ItemCode = Items.ItemCode WHERE SaleCode = @SaleCode", Acon)
            ADA.SelectCommand.Parameters.AddWithValue("@SaleCode", ChosenSaleCode)
            ADA.Fill(Table)
            SummaryDataGridView.DataSource = Table
        Catch ex As Exception
            MsgBox(ex.Message)
            StatusLabel.Text = ex.ToString
        End Try
    End Sub


    ''' <summary>
    ''' Reloads a past sale into the cart. It exits on header clicks, where RowIndex is -1, and on
    ''' summary grids that lack a SaleCode or DateSold column. The day key is built the same way as
    ''' the WriteSalesText folder name, for example day 36 of 2011 gives "362011". The cart is
    ''' cleared before the new rows are added. Each result row becomes one cart row, numbered from
    ''' 1, using the first five result columns. The query result must therefore have at least five
    ''' columns.
    ''' </summary>
    Private Sub SummaryDataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles SummaryDataGridView.CellDoubleClick
        Dim i As Integer
        Dim j As Integer
        i = e.RowIndex
        j = e.ColumnIndex
        If i < 0 OrElse Not SummaryDataGridView.Columns.Contains("SaleCode") OrElse Not SummaryDataGridView.Columns.Contains("DateSold") Then Exit Sub
        Dim SaleCode As String = SummaryDataGridView.Item("SaleCode", i).Value
        Dim dateToConvert As Date = DateConverter.ConvertToRealDate(SummaryDataGridView.Item("DateSold", i).Value)
        Dim CurrentDate As String = dateToConvert.DayOfYear & dateToConvert.Year
        Dim FormerSales As New DataTable
        Dim ADAC As New MySql.Data.MySqlClient.MySqlDataAdapter(Queries.GetFormerSales(CurrentDate, SaleCode), Acon)
        ADAC.Fill(FormerSales)
        SellingCartDataGridView.Rows.Clear()
        For i = 0 To FormerSales.Rows.Count - 1
            SellingCartDataGridView.Rows.Add(i + 1, FormerSales.Rows.Item(i).Item(0), FormerSales.Rows.Item(i).Item(1), FormerSales.Rows.Item(i).Item(2), FormerSales.Rows.Item(i).Item(3), FormerSales.Rows.Item(i).Item(4))
        Next
        ExpandablePanel1.Expanded = True

    End Sub

    ''' <summary>
    ''' Does nothing when no row is selected. It asks for confirmation, then removes the row. The
    ''' remaining rows keep their old numbers, unlike the Delete handler above, which renumbers
    ''' them. Both totals are cleared, so they have to be worked out again before saving.
    ''' </summary>
    Private Sub Remove1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Remove1ToolStripMenuItem.Click
        If SellingCartDataGridView.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("Are You sure You want to Remove " & SellingCartDataGridView.CurrentRow.Cells("ItemName").Value & "From the Selling Cart", vbYesNo + vbQuestion) = vbYes Then
            SellingCartDataGridView.Rows.Remove(SellingCartDataGridView.CurrentRow)
            TotalItemsOnCartLabel.Text = "Total Number of Items on Cart:     " & SellingCartDataGridView.RowCount
            TotalPaidTextBox.Text = ""
            TotalCostTextBox.Text = ""
        Else
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Collapses the cart panel and opens the sales panel. A summary double-click opens the cart
    ''' panel again.
    ''' </summary>
    Private Sub ViewSalesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewSalesButton.Click
        Me.ExpandablePanel1.Expanded = False
        Me.ExpandablePanel2.Expanded = True
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' PaperSize measures in hundredths of an inch, so 820 by 1160 is 8.2 by 11.6 inches. doc2 is
    ''' 98% of that: 1160 * 0.98 = 1136.8, stored as 1137, and 820 * 0.98 = 803.6, stored as 804.
    ''' Cancelling the print dialog exits before anything is built or printed. This button prints
    ''' SoldDataGridView with a fixed invoice header.
    ''' </summary>
    Private Sub PrntSalesButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrntSalesButtonX.Click

        Try


            Dim doc As New PaperSize
            Dim doc2 As New PaperSize
            Dim PageWidth As Integer
            Dim Rpheader As String = My.Settings.ShopName & " " & My.Settings.GenericName & vbNewLine & My.Settings.PhoneNumber & vbNewLine & "Computer Sales Invoice"
            Dim Rpfooter As String = " This Report was Printed By " & StaffName & " on " & Now
            doc.Height = 1160
            doc.Width = 820

            doc2.Height = doc.Height * 0.98
            doc2.Width = doc.Width * 0.98

            If PrintDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            PageWidth = 25
            Dim RpPrint As New PrintMe(doc, doc2, Rpheader, Rpfooter, (StaffName), PrintDialog1.PrinterSettings.PrinterName, printFont(PageWidth, FontStyle.Regular, 5), My.Resources.teadof, SoldDataGridView, Nothing)
            RpPrint.Print()

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Builds the same page setup as the sales print, but prints SummaryDataGridView. The header's
    ''' last line is taken from an input box shown before the print dialog. Cancelling that box
    ''' gives an empty string, so the header ends with a blank line.
    ''' </summary>
    Private Sub PntCPurButtonX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PntCPurButtonX.Click
        Try
            Dim doc As New PaperSize
            Dim doc2 As New PaperSize
            Dim PageWidth As Integer

            Dim Rpheader As String = My.Settings.ShopName & " " & My.Settings.GenericName & vbNewLine & InputBox("Please Enter the Full name of the Report as It Will Be Printed on the Printout(s)")
            Dim Rpfooter As String = " This Report was Printed By " & StaffName & " on " & Now

            doc.Height = 1160
            doc.Width = 820

            doc2.Height = doc.Height * 0.98
            doc2.Width = doc.Width * 0.98

            If PrintDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            PageWidth = 25
            Dim RpPrint As New PrintMe(doc, doc2, Rpheader, Rpfooter, (StaffName), PrintDialog1.PrinterSettings.PrinterName, printFont(PageWidth, FontStyle.Regular, 5), My.Resources.teadof, Me.SummaryDataGridView, Nothing)
            RpPrint.Print()

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

End Class
