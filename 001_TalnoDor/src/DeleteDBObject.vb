Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar

''' <summary>
''' Form that lets the user pick one database row of a chosen kind and delete it. Each successful
''' deletion is logged as an event, and each failure is recorded as an error row.
''' </summary>
Public Class DeleteDBObject

    Dim Queries As New Sqltexts
    ''' <summary>
    ''' One connection shared by every fill and command in the form. It is opened around each delete
    ''' and closed again in the Finally block of DeleteButton_Click.
    ''' </summary>
    Dim Acon As New MySqlConnection(My.Settings.OriginalConString)
    Dim Acom As New MySqlCommand
    Dim ADA As MySqlDataAdapter
    ''' <summary>
    ''' A single table reused as the combo box's data source. A radio switch clears and refills this
    ''' same instance rather than creating a new one.
    ''' </summary>
    Dim DeleteItem As DataTable
    ''' <summary>
    ''' Stays False until FillCombo has bound the table. This stops the radio handler from calling
    ''' Clear on a table that is still Nothing if a CheckedChanged event fires before Load.
    ''' </summary>
    Dim loaded As Boolean
    Dim Code As String

    Private Sub DeleteItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The shared command must be bound to the connection before any delete button click can
        ' execute it.
        Acom.Connection = Acon
        FillCombo()
    End Sub

    Private Sub FillCombo()
        ' Lowered while the table is rebuilt, so the radio handler skips any refill until binding
        ' has finished.
        loaded = False
        DeleteItem = New DataTable
        ADA = New MySqlDataAdapter(Queries.GetItems, Acon)
        ' Fill opens the closed connection itself and closes it afterwards, so no explicit Open is
        ' needed here.
        ADA.Fill(DeleteItem)
        ' This always binds the item list, whichever radio button is currently checked.
        DeleteComboBox.DataSource = DeleteItem
        DeleteComboBox.DisplayMember = "ItemName"
        DeleteComboBox.ValueMember = "ItemCode"
        loaded = True
    End Sub

    Private Sub ItemRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemRadioButton.CheckedChanged, StaffRadioButton.CheckedChanged, CustomerRadioButton.CheckedChanged, GenericRadioButton.CheckedChanged
        If loaded Then
            ' Clear removes only the rows. Columns added by earlier queries stay in the table, so
            ' it collects the union of every column set used so far. DisplayMember and ValueMember
            ' then pick the columns that belong to the current query.
            DeleteItem.Clear()
            ' Each branch chooses a query plus the column to show and the column returned as
            ' SelectedValue. For staff, Username serves as both.
            If ItemRadioButton.Checked Then
                ADA = New MySqlDataAdapter(Queries.GetItems, Acon)
                ADA.Fill(DeleteItem)
                DeleteComboBox.DataSource = DeleteItem
                DeleteComboBox.DisplayMember = "ItemName"
                DeleteComboBox.ValueMember = "ItemCode"
            ElseIf GenericRadioButton.Checked Then
                ADA = New MySqlDataAdapter(Queries.GetGenerics, Acon)
                ADA.Fill(DeleteItem)
                DeleteComboBox.DataSource = DeleteItem
                DeleteComboBox.DisplayMember = "GenericName"
                DeleteComboBox.ValueMember = "GenericCode"
            ElseIf StaffRadioButton.Checked Then
                ADA = New MySqlDataAdapter(Queries.GetAllStaff, Acon)
                ADA.Fill(DeleteItem)
                DeleteComboBox.DataSource = DeleteItem
                DeleteComboBox.DisplayMember = "Username"
                DeleteComboBox.ValueMember = "Username"
            ElseIf CustomerRadioButton.Checked Then
                ADA = New MySqlDataAdapter(Queries.GetAllCustomers, Acon)
                ADA.Fill(DeleteItem)
                DeleteComboBox.DataSource = DeleteItem
                DeleteComboBox.DisplayMember = "CustomerName"
                DeleteComboBox.ValueMember = "CustomerID"
            ElseIf StockRadioButton.Checked Then
                ADA = New MySqlDataAdapter(Queries.GetAllStockByMonth, Acon)
                DeleteItem.Clear()
                ADA.Fill(DeleteItem)
                DeleteComboBox.DataSource = DeleteItem
                DeleteComboBox.DisplayMember = "StockDay"
                DeleteComboBox.ValueMember = "MonthYear"
            End If
        End If
    End Sub

    Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        'asks if user is sure
        If MsgBox("Are you sure you want to delete " & DeleteComboBox.Text, MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Confirm Delete") = vbYes Then
            Try
                If ItemRadioButton.Checked = True Then
                    ' SelectedValue holds the ValueMember column of the chosen row, for example
                    ' ItemCode when items are listed.
                    Acom.CommandText = Queries.DeleteItem(DeleteComboBox.SelectedValue)
                    Acon.Open()
                    ' A count of zero means the key matched no row, and that is reported as Not
                    ' Found. Only a positive count leads to the event log entry and the list
                    ' refresh.
                    If Acom.ExecuteNonQuery() > 0 Then
                        MsgBox("Item Succesfully Deleted!")
                        ' The event insert reuses the same command object, so its text replaces
                        ' the delete statement that has just run.
                        Acom.CommandText = Queries.InsertEvent("Deleted Database Object of ItemCode" & DeleteComboBox.SelectedValue & " & ItemName " & DeleteComboBox.Text, My.Settings.Username, Now)
                        If Acon.State <> ConnectionState.Open Then
                            Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()
                        ' The items branch reloads through FillCombo. The other branches re-run
                        ' the radio handler instead, so the list matches the kind that is checked.
                        FillCombo()
                    Else
                        MsgBox("Not Found", MsgBoxStyle.Exclamation)
                    End If
                    Acon.Close()
                ElseIf GenericRadioButton.Checked = True Then
                    Acom.CommandText = Queries.DeleteGenericName(DeleteComboBox.SelectedValue)
                    Acon.Open()
                    If Acom.ExecuteNonQuery() > 0 Then
                        MsgBox("Generic Name Succesfully Deleted!")
                        Acom.CommandText = Queries.InsertEvent("Deleted Database Object of ItemCode" & DeleteComboBox.SelectedValue & " & ItemName " & DeleteComboBox.Text, My.Settings.Username, Now)
                        If Acon.State <> ConnectionState.Open Then
                            Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()
                        ' Calling the handler directly with Nothing and empty arguments refills
                        ' the table for the currently checked radio button.
                        ItemRadioButton_CheckedChanged(Nothing, EventArgs.Empty)
                    Else
                        MsgBox("Not Found", MsgBoxStyle.Exclamation)
                    End If
                    Acon.Close()
                ElseIf StaffRadioButton.Checked = True Then
                    Acom.CommandText = Queries.DeleteStaff(DeleteComboBox.SelectedValue)
                    Acon.Open()
                    If Acom.ExecuteNonQuery() > 0 Then
                        MsgBox("Staff Succesfully Deleted!")
                        Acom.CommandText = Queries.InsertEvent("Deleted Database Object of ItemCode" & DeleteComboBox.SelectedValue & " & ItemName " & DeleteComboBox.Text, My.Settings.Username, Now)
                        If Acon.State <> ConnectionState.Open Then
                            Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()
                        ItemRadioButton_CheckedChanged(Nothing, EventArgs.Empty)
                    Else
                        MsgBox("Not Found", MsgBoxStyle.Exclamation)
                    End If
                    Acon.Close()
                ElseIf CustomerRadioButton.Checked = True Then
                    Acom.CommandText = Queries.DeleteCustomer(DeleteComboBox.SelectedValue)
                    Acon.Open()
                    If Acom.ExecuteNonQuery() > 0 Then
                        MsgBox("Customer Succesfully Deleted!")
                        Acom.CommandText = Queries.InsertEvent("Deleted Database Object of ItemCode" & DeleteComboBox.SelectedValue & " & ItemName " & DeleteComboBox.Text, My.Settings.Username, Now)
                        If Acon.State <> ConnectionState.Open Then
                            Acon.Open()
                        End If
                        Acom.ExecuteNonQuery()
                        ItemRadioButton_CheckedChanged(Nothing, EventArgs.Empty)
                    Else
                        MsgBox("Not Found", MsgBoxStyle.Exclamation)
                    End If
                    Acon.Close()
                End If
            Catch ex As Exception
                ' Any failure in the chosen branch lands here, including a failed delete or a
                ' failed event insert, and is reported to the user first.
                MsgBox("Could not delete " & DeleteComboBox.Text & ": " & ex.Message, MsgBoxStyle.Critical)
                ' The error details are then written through the same command. A failure while
                ' logging is swallowed, so the user only ever sees the first message.
                Try
                    Acom.CommandText = Queries.InsertError(My.Settings.Username, ex.Message, ex.StackTrace, Now)
                    If Acon.State <> ConnectionState.Open Then
                        Acon.Open()
                    End If
                    Acom.ExecuteNonQuery()
                Catch
                End Try
            Finally
                ' Runs on every path after a Yes answer. This leaves the shared connection closed
                ' for the next fill or delete, even when a branch closed it already.
                Acon.Close()
            End Try
        End If
    End Sub
End Class
