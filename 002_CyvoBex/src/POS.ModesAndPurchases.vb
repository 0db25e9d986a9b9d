' Reports customer purchases, resets and trims the selling cart, writes a text receipt and works
' out the sale mode for the point-of-sale form. Report queries come from Queries and run through
' the shared ADA adapter on the shared Acon connection. Their results land in
' CSalesSummaryDataGridView, which DisplayPurchases, ShowCustPurchases and the return menu each
' rebind in turn. The cart is kept in SellingCartDataGridView and in the parallel ItemCodes,
' ItemNames, Quantities, Prices and Totals arrays; ResetButin_Click clears both, then advances
' SaleNo and SCode for the next customer. WriteSalesText turns the cart and the total boxes into a
' receipt file, and four checkbox handlers recompute the shared SaleMode from one repeated table
' of checkbox combinations.
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar

Partial Public Class POS
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Loads purchases for a date range and staff filter, binds them to the summary grid and the
    ''' customer combo, then derives the headline figures from the grid rows. Summary is cleared
    ''' first, so a failed load leaves it empty instead of holding the previous report.
    ''' </summary>
    Private Sub DisplayPurchases(ByVal LowDate As Date, ByVal Highdate As Date, ByVal Staff As String, ByVal AllUserSales As Boolean, ByVal AllCustomers As Boolean)
        Summary = ""
        Try
            dsd = New DataTable
            ADA = New MySqlDataAdapter(Queries.GetDatePurchasesBySUN(LowDate, Highdate, Staff, AllUserSales, AllCustomers), Acon)
            dsd.Clear()
            ADA.Fill(dsd)
            ' The grid and the combo share one DataTable, so both list the same rows.
            CSalesSummaryDataGridView.DataSource = dsd
            Me.CustPurchasesComboBox.DataSource = dsd
            ' The combo shows customer names, but its SelectedValue gives the sale code of the
            ' chosen row.
            Me.CustPurchasesComboBox.DisplayMember = "CustomerName"
            Me.CustPurchasesComboBox.ValueMember = "SaleCode"

            Dim CustName, MTCT As String
            Dim Dh, Ch, MaxCT, MaxNI As Double
            Dim NiS As Long
            MaxCT = 0
            CustName = ""
            MaxNI = 0
            MTCT = ""
            Dh = 0
            Ch = 0
            ' The customer total is the grid's row count after binding, not a count of distinct
            ' customer names.
            NiS = CSalesSummaryDataGridView.Rows.Count
            Dim row As DataGridViewRow
            ' One pass keeps the highest TotalCost and the highest NoOfItemSold, each with its
            ' customer name, and sums Debit and Credit. The comparisons are strict, so on a tie
            ' the earlier row keeps the title: with TotalCost 200, 500, 500 the name from the
            ' second row is shown. A null or non-numeric cell makes CDbl throw, which jumps to the
            ' catch with the labels left unchanged.
            For Each row In CSalesSummaryDataGridView.Rows
                ' The maxima start at 0, so if no row has a positive value the matching name stays
                ' empty.
                If CDbl(row.Cells("TotalCost").Value) > MaxCT Then
                    CustName = CStr(row.Cells("CustomerName").Value)
                    MaxCT = CDbl(CStr(row.Cells("TotalCost").Value))
                End If
                If CDbl(row.Cells("NoOfItemSold").Value) > MaxNI Then
                    MTCT = CStr(row.Cells("CustomerName").Value)
                    MaxNI = CDbl(row.Cells("NoOfItemSold").Value)
                End If
                Dh += CDbl(row.Cells("Debit").Value)
                Ch += CDbl(row.Cells("Credit").Value)
            Next
            ' FormatCurrency follows the current culture's currency format, and only a dollar sign
            ' is removed before NGN is prefixed; under a dollar culture 1500 becomes "NGN
            ' 1,500.00".
            HPCLabelX.Text = CustName + " Purchased Highest Cost of Items worth " _
                + Microsoft.VisualBasic.vbCrLf + "NGN " + FormatCurrency(MaxCT).Replace("$", "")
            HNLabelX.Text = MTCT + " Purchased Highest Quantity of Items " _
                + Microsoft.VisualBasic.vbCrLf + CStr(MaxNI) + " Items"
            TNCLabelX.Text = CStr(NiS) + " Customers in Total"
            ' The debit and credit totals go through plain CStr with no number formatting, unlike
            ' the highest-cost figure.
            DSumLabelX.Text = "NGN " + CStr(Dh)
            CSumLabelX.Text = "NGN " + CStr(Ch)
            Summary = "Highest Purchasing Customer :" + vbTab + CustName + "Purchased :- " + CStr(MaxCT) + Microsoft.VisualBasic.vbCrLf +
                         "Total Number Of Customer Purchases:- " + vbTab + CStr(NiS)
        Catch ex As Exception
            ' The user sees the short message, while the status label gets the full exception
            ' text, stack trace included.
            MsgBox(ex.Message)
            StatusLabel.Text = ex.ToString
        End Try
    End Sub



    ''' <summary>
    ''' Prepares the form for the next customer after confirmation: it empties the cart arrays, grid
    ''' and total boxes, then advances SaleNo and builds a new sale code and window title from it.
    ''' </summary>
    Private Sub ResetButin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResetButin.Click
        Dim reply As MsgBoxResult
        ' OkCancel (1) Or AbortRetryIgnore (2) gives 3, the YesNoCancel style, so the box offers
        ' Yes, No and Cancel; only Yes resets the cart.
        reply = MsgBox("Are You sure You want to Reset to Next Customer", MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, "Reset?")
        If reply = vbYes Then
            SellOnlyButton.Enabled = True
            SellPrintButton.Enabled = True
            Dim i As Integer
            ' i starts at 0, so indices 0 through 9 of each of the five parallel cart arrays are
            ' zeroed; an array with fewer than 10 slots would throw here.
            While i <> 10
                ItemCodes(i) = 0
                ItemNames(i) = 0
                Quantities(i) = 0
                Prices(i) = 0
                Totals(i) = 0
                i = i + 1
            End While
            SellingCartDataGridView.Rows.Clear()
            ' SN restarts cart row numbering at 1.
            SN = 1
            StatusLabel.Text = " Formal Sales Information Cleared"
            TotalPaidTextBox.Clear()
            TotalCostTextBox.Clear()
            SelectPanel.Enabled = False
            SaleNo = SaleNo + 1
            CurrentCustomerLabel.Text = SellingCartDataGridView.RowCount
            SetSalesButton.Enabled = True
            ResetButin.Enabled = False
            TotalCostTextBox.Text = ""
            TotalPaidTextBox.Text = ""
            ' The sale code is the day of the year, the letter C, the sale number and the
            ' four-digit year; day 45 with SaleNo 3 gives "45C3" followed by the year.
            SCode = Now.DayOfYear & "C" & CStr((SaleNo)) & Today.Year
            FrmName = "Selling to Customer: " & SaleNo & ":    SALE CODE = " & SCode
            Me.Text = FrmName
        End If
        ' The connection is closed whether or not the user confirmed, and any error from closing
        ' is ignored.
        Try
            Acon.Close()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Writes the current cart as a plain-text receipt and returns its path. The folder under DDir
    ''' is named by the day of the year then the year and is made on demand. The file name is the
    ''' customer box text with "Customer:" turned into "Customer " plus a .Sales extension, so a
    ''' second sale with the same customer text on the same day overwrites the first, because the
    ''' file is emptied before writing.
    ''' </summary>
    Private Function WriteSalesText() As String
        If My.Computer.FileSystem.DirectoryExists(DDir & "\" & Today.DayOfYear & Today.Year) Then
        Else
            My.Computer.FileSystem.CreateDirectory(DDir & "\" & Today.DayOfYear & Today.Year)
        End If
        Dim TXTFName, CName As String
        CName = CustomerTextBox.Text.Replace("Customer:", "Customer ")
        TXTFName = DDir & "\" & Today.DayOfYear & Today.Year & "\" & CName & ".Sales"
        Dim i, R As Integer
        Dim CI, CJ As Integer
        ' R is the number of cart rows, and i becomes the index of the last column.
        R = SellingCartDataGridView.Rows.Count
        i = SellingCartDataGridView.Columns.Count
        i = i - 1
        Dim X(i), FN As String
        CI = 1
        FN = My.Settings.ShopName & " " & My.Settings.GenericName
        'Write to the text file
        My.Computer.FileSystem.WriteAllText(TXTFName, "", False)
        Dim VD, D, stot As String
        CJ = 0
        CI = 0
        While CJ <> R
            ' The inner loop stops at i - 1, so it writes columns 0 through Count - 3 and never
            ' the last two; with 7 columns i is 6 and CI runs from 0 to 4.
            While CI <> (i - 1)
                D = SellingCartDataGridView.Item(CI, CJ).Value
                ' Formatting goes by column name. ItemName is upper-cased and ends its own line,
                ' so the remaining fields of that row fall on the next line. Price is wrapped in
                ' tabs with two decimals, QuantitySold gets an "X" prefix and ItemCode is skipped.
                ' ItemSerialNumber is written as is, and any other column goes through Val with
                ' two decimals, so non-numeric text prints as 0.00.
                If SellingCartDataGridView.Columns(CI).Name = "ItemName" Then
                    My.Computer.FileSystem.WriteAllText(TXTFName, UCase(D) & "" & vbCrLf, True)
                ElseIf SellingCartDataGridView.Columns(CI).Name = "Price" Then
                    My.Computer.FileSystem.WriteAllText(TXTFName, vbTab & FormatNumber(Val(D), 2) & vbTab, True)
                ElseIf SellingCartDataGridView.Columns(CI).Name = "QuantitySold" Then
                    My.Computer.FileSystem.WriteAllText(TXTFName, vbTab & "X" & D & vbTab, True)
                ElseIf SellingCartDataGridView.Columns(CI).Name = "ItemCode" Then
                ElseIf SellingCartDataGridView.Columns(CI).Name = "ItemSerialNumber" Then
                    My.Computer.FileSystem.WriteAllText(TXTFName, D & vbTab, True)
                Else
                    My.Computer.FileSystem.WriteAllText(TXTFName, FormatNumber(Val(D), 2) & vbTab, True)
                End If
                CI = CI + 1
            End While
            CJ = CJ + 1
            ' CI goes back to 0 so the next row starts at the first column; each row then ends
            ' with a line break.
            CI = 0
            My.Computer.FileSystem.WriteAllText(TXTFName, vbCrLf, True)
        End While
        CI = 1
        'Write the line
        My.Computer.FileSystem.WriteAllText(TXTFName, vbCrLf, True)
        ' FormatNumber needs numeric text in both total boxes; an empty or non-numeric box throws,
        ' and nothing here catches it, so the exception reaches the caller.
        VD = "Total Paid is : NGN " & FormatNumber(TotalPaidTextBox.Text, 2)
        stot = "Total Cost is : NGN " & FormatNumber(TotalCostTextBox.Text, 2)

        My.Computer.FileSystem.WriteAllText(TXTFName, vbCrLf & stot & vbCrLf & VD & vbCrLf & vbCrLf, True)

        My.Computer.FileSystem.WriteAllText(TXTFName, "---------------------------------------------------------------------------" & vbCrLf, True)
        ' Now is written in the current culture's date and time format.
        My.Computer.FileSystem.WriteAllText(TXTFName, "Sales was Made  at: " & Now & vbCrLf, True)
        My.Computer.FileSystem.WriteAllText(TXTFName, "Sales Person: " & StaffUserName & vbCrLf, True)
        ' A customer line is added only when the box text lacks the exact, case-sensitive
        ' substring "Customer".
        If CustomerTextBox.Text.IndexOf("Customer") < 0 Then
            My.Computer.FileSystem.WriteAllText(TXTFName, "Customer: " & CustomerTextBox.Text & vbCrLf, True)
        End If
        If My.Settings.POSXtraNote <> "" Then
            My.Computer.FileSystem.WriteAllText(TXTFName, UCase(My.Settings.POSXtraNote) & vbCrLf, True)
        End If
        ' The upper-cased thank-you text ends the file, with no trailing line break.
        My.Computer.FileSystem.WriteAllText(TXTFName, UCase(My.Settings.POSTnkYou), True)
        Return TXTFName
    End Function
    Private Sub testButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Removes the selected cart row, then renumbers the first column from 1 so the numbers stay
    ''' contiguous: deleting row 2 of three leaves rows numbered 1 and 2.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SellingCartDataGridView.Rows.RemoveAt(SellingCartDataGridView.CurrentRow.Index)
        Dim i As Integer
        For i = 0 To SellingCartDataGridView.RowCount - 1
            SellingCartDataGridView.Rows(i).Cells(0).Value = i + 1
        Next
        CurrentCustomerLabel.Text = SellingCartDataGridView.RowCount
    End Sub
    ''' <summary>
    ''' Recomputes SaleMode from the wholesale, retail, discount and supermarket boxes. Each branch
    ''' maps one combination to a mode from 1 to 8 with a status message, and 0 marks combinations
    ''' treated as invalid. The first matching ElseIf wins, so branch order decides the result.
    ''' Combinations that match no branch, such as wholesale with supermarket or no box checked,
    ''' leave SaleMode and the status text as they were. The same table is repeated in the other
    ''' three handlers, so a change must be made in all four.
    ''' </summary>
    Private Sub WSCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles WSCheckBox.CheckedChanged
        If WSCheckBox.Checked = True And RTLCheckBox.Checked = False And DiscountCheckBoxItem.Checked = False _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 1
            StatusLabel.Text = "Selling Wholesales Only"
        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = False _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 2
            StatusLabel.Text = "Selling Retail Only"

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = False And DiscountCheckBoxItem.Checked = False _
            And SMKTCheckBox.Checked = True Then
            SaleMode = 3
            StatusLabel.Text = "Selling Supermarket Only"

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = False _
            And SMKTCheckBox.Checked = True Then
            SaleMode = 4
            StatusLabel.Text = "Selling Retail And Supermarket Only"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 5
            StatusLabel.Text = "Selling Retail And Medicort Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 6
            StatusLabel.Text = "Selling Retail, Wholesale And Medicort Only"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = True Then
            SaleMode = 7
            StatusLabel.Text = "Selling Retail, Medicort And Supermarket Only"
        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = False And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 8
            StatusLabel.Text = "Wholesale And Medicort Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = True Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = False And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"

        End If
    End Sub

    ''' <summary>
    ''' Runs the same mode table when the discount box changes. It also makes the customer box
    ''' editable only while discount is checked, and a final check sets mode 0 when discount is the
    ''' only box checked.
    ''' </summary>
    Private Sub CSTNCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiscountCheckBoxItem.CheckedChanged
        If WSCheckBox.Checked = True And RTLCheckBox.Checked = False And DiscountCheckBoxItem.Checked = False _
         And SMKTCheckBox.Checked = False Then
            SaleMode = 1
            StatusLabel.Text = "Selling Wholesales Only"
        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = False _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 2
            StatusLabel.Text = "Selling Retail Only"

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = False And DiscountCheckBoxItem.Checked = False _
            And SMKTCheckBox.Checked = True Then
            SaleMode = 3
            StatusLabel.Text = "Selling Supermarket Only"

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = False _
            And SMKTCheckBox.Checked = True Then
            SaleMode = 4
            StatusLabel.Text = "Selling Retail And Supermarket Only"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 5
            StatusLabel.Text = "Selling Retail And Medicort Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 6
            StatusLabel.Text = "Selling Retail, Wholesale And Medicort Only"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = True Then
            SaleMode = 7
            StatusLabel.Text = "Selling Retail, Medicort And Supermarket Only"
        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = False And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 8
            StatusLabel.Text = "Wholesale And Medicort Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = True Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"""
        End If
        If DiscountCheckBoxItem.Checked = True Then
            CustomerTextBox.Enabled = True
        ElseIf DiscountCheckBoxItem.Checked = False Then
            CustomerTextBox.Enabled = False
        End If
        If WSCheckBox.Checked = False And RTLCheckBox.Checked = False And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"
        End If


    End Sub

    ''' <summary>
    ''' Runs the mode table from WSCheckBox_CheckedChanged when the retail box changes.
    ''' </summary>
    Private Sub RTLCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTLCheckBox.CheckedChanged
        If WSCheckBox.Checked = True And RTLCheckBox.Checked = False And DiscountCheckBoxItem.Checked = False _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 1
            StatusLabel.Text = "Selling Wholesales Only"
        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = False _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 2
            StatusLabel.Text = "Selling Retail Only"

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = False And DiscountCheckBoxItem.Checked = False _
            And SMKTCheckBox.Checked = True Then
            SaleMode = 3
            StatusLabel.Text = "Selling Supermarket Only"

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = False _
            And SMKTCheckBox.Checked = True Then
            SaleMode = 4
            StatusLabel.Text = "Selling Retail And Supermarket Only"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 5
            StatusLabel.Text = "Selling Retail And Medicort Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 6
            StatusLabel.Text = "Selling Retail, Wholesale And Medicort Only"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = True Then
            SaleMode = 7
            StatusLabel.Text = "Selling Retail, Medicort And Supermarket Only"
        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = False And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 8
            StatusLabel.Text = "Wholesale And Medicort Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = True Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = False And DiscountCheckBoxItem.Checked = True _
           And SMKTCheckBox.Checked = False Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"

        End If
    End Sub

    ''' <summary>
    ''' Runs the mode table from WSCheckBox_CheckedChanged when the supermarket box changes.
    ''' </summary>
    Private Sub SMKTCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SMKTCheckBox.CheckedChanged
        If WSCheckBox.Checked = True And RTLCheckBox.Checked = False And DiscountCheckBoxItem.Checked = False _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 1
            StatusLabel.Text = "Selling Wholesales Only"
        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = False _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 2
            StatusLabel.Text = "Selling Retail Only"

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = False And DiscountCheckBoxItem.Checked = False _
            And SMKTCheckBox.Checked = True Then
            SaleMode = 3
            StatusLabel.Text = "Selling Supermarket Only"

        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = False _
            And SMKTCheckBox.Checked = True Then
            SaleMode = 4
            StatusLabel.Text = "Selling Retail And Supermarket Only"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 5
            StatusLabel.Text = "Selling Retail And Medicort Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 6
            StatusLabel.Text = "Selling Retail, Wholesale And Medicort Only"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = True Then
            SaleMode = 7
            StatusLabel.Text = "Selling Retail, Medicort And Supermarket Only"
        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = False And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = False Then
            SaleMode = 8
            StatusLabel.Text = "Wholesale And Medicort Only"

        ElseIf WSCheckBox.Checked = True And RTLCheckBox.Checked = True And DiscountCheckBoxItem.Checked = True _
            And SMKTCheckBox.Checked = True Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"
        ElseIf WSCheckBox.Checked = False And RTLCheckBox.Checked = False And DiscountCheckBoxItem.Checked = True _
           And SMKTCheckBox.Checked = False Then
            SaleMode = 0
            StatusLabel.Text = "Invalid Mode"

        End If
    End Sub
    ''' <summary>
    ''' Builds a font measured in GraphicsUnit.Document, where one unit is 1/300 inch, so size 30
    ''' gives a 0.1-inch em; the font is returned through the function name.
    ''' </summary>
    Function printFont(ByVal size As Double, ByVal Fstyle As FontStyle, ByVal fFamily As Integer, ByVal FontName As String) As Font

        Dim installedFontCollection As New System.Drawing.Text.InstalledFontCollection()
        'Make A new font
        printFont = New Font(FontName, size, Fstyle, GraphicsUnit.Document, CType(255, Byte))

    End Function
    ''' <summary>
    ''' Copies a non-empty combo selection into the customer box, whose text later names the receipt
    ''' file in WriteSalesText.
    ''' </summary>
    Private Sub CustomersComboBoxItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomersComboBoxItem.SelectedIndexChanged
        If CustomersComboBoxItem.Text <> "" Then
            CustomerTextBox.Text = CustomersComboBoxItem.Text
        End If
    End Sub


    ''' <summary>Shows the customer purchases of one day in the summary grid.</summary>
    Private Sub ShowCustPurchases(ByVal PDate As Date)
        ' Each call fills a new table and rebinds the grid, replacing whatever report it showed
        ' before.
        Try
            Dim CPur As New DataTable
            ADA = New MySqlDataAdapter(Queries.GetCustPurchases(PDate), Acon)
            ADA.Fill(CPur)
            CSalesSummaryDataGridView.DataSource = CPur
        Catch ex As Exception
            MsgBox(ex.Message)
            StatusLabel.Text = ex.ToString
        End Try
    End Sub

    ' This item's text is "Today".
    Private Sub OldSalesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OldSalesToolStripMenuItem.Click
        ShowCustPurchases(Date.Today)
    End Sub
    ' This item's text is "Yesterday".
    Private Sub TodayToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TodayToolStripMenuItem.Click
        ' AddDays(-1) on today's midnight gives the start of the previous calendar day.
        ShowCustPurchases(Date.Today.AddDays(-1))
    End Sub

    Private Sub SelectDateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectDateToolStripMenuItem.Click
        Try
            ' Parsing uses the invariant culture, which reads the month first, so 3/4 means month
            ' 3, day 4 whatever the machine's regional settings are. Cancelling the input box
            ' returns an empty string, which fails to parse and shows the invalid-date message;
            ' query errors are handled inside ShowCustPurchases.
            ShowCustPurchases(Date.Parse(InputBox("Please Enter the Date using the Format Below" & vbNewLine & "MM/DD/YYYY as in 1/1/2011"), System.Globalization.CultureInfo.InvariantCulture))
        Catch ex As FormatException
            MsgBox("You Entered an Invalid Date")
        End Try
    End Sub


    ''' <summary>
    ''' Replaces the summary grid with the line items of the sale whose code sits in column index 2
    ''' of the selected row, joining DailySales to Items to get item names. Once this runs, column
    ''' index 2 of the grid holds NumberSold. With no row selected, CurrentRow is Nothing, and the
    ''' resulting exception is caught below.
    ''' </summary>
    Private Sub ReturnToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReturnToolStripMenuItem.Click
        Dim dsi As New DataTable

        Try
            Dim saleCode As String = CSalesSummaryDataGridView.CurrentRow.Cells(2).Value
            ADA = New MySqlDataAdapter("SELECT Items.ItemName, DailySales.Price, DailySales.NumberSold, DailySales.TotalCost,DailySales.StaffName From DailySales INNER JOIN Items ON DailySales.ItemCode = Items.ItemCode WHERE SaleCode = @SaleCode", Acon)
            ' The sale code is bound as the @SaleCode parameter, not spliced into the SQL text.
            ADA.SelectCommand.Parameters.AddWithValue("@SaleCode", saleCode)
            ADA.Fill(dsi)

            CSalesSummaryDataGridView.DataSource = dsi
        Catch ex As Exception
            MsgBox(ex.Message)
            StatusLabel.Text = ex.ToString
        End Try
    End Sub

    ''' <summary>
    ''' Checks that a row is selected, confirms the removal with the item name, deletes the row and
    ''' blanks both totals so they must be worked out again for the remaining cart. Unlike
    ''' DeleteToolStripMenuItem_Click, the remaining rows are not renumbered.
    ''' </summary>
    Private Sub Remove1ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Remove1ToolStripMenuItem.Click
        Dim reply As MsgBoxResult
        If SellingCartDataGridView.CurrentRow Is Nothing Then Exit Sub
        reply = MsgBox("Are You sure You want to Remove " & SellingCartDataGridView.CurrentRow.Cells("ItemName").Value & " From the Selling Cart", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If reply = vbYes Then
            SellingCartDataGridView.Rows.Remove(SellingCartDataGridView.CurrentRow)
            CurrentCustomerLabel.Text = SellingCartDataGridView.RowCount
            TotalPaidTextBox.Text = ""
            TotalCostTextBox.Text = ""
        End If
    End Sub



    Private Sub PrintToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click


    End Sub
End Class
