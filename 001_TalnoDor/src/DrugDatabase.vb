' Loads six related MySQL tables into one DataSet and moves a single drug between their rows and a
' Drug object. FillDataSet creates the tables in a fixed order: Items, Generics, IndustryInf,
' Prices, CurrentStock, Industries. The DataAdapter array, the GRows slots and UpdateDataSet all
' use that same index, so the order must not change. Reading goes from a key or currentRowIndex
' through SelectOtherRows, which gathers one row per table into GRows, and then
' CreateObjectFromRows copies those rows into CurrentDrug. CreateNew prepares blank rows,
' AcceptNew writes CurrentDrug into them and saves, and UpdateCurrent edits the cached rows for
' UpdateDataSet to push.
Imports MySql.Data.Types
Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop.excel
Imports System.Runtime.InteropServices
Public Class DrugDatabase
    ''' <summary>
    ''' The one Drug instance that CreateObjectFromRows fills field by field and
    ''' CreateRowsFromObject reads; New creates it and CreateNew replaces it.
    ''' </summary>
    Private CurrentDrug As Drug
    ''' <summary>
    ''' Slot n holds this drug's row from Dataset.Tables(n): 0 Items, 1 Generics, 2 IndustryInf, 3
    ''' Prices, 4 CurrentStock, 5 Industries.
    ''' </summary>
    Private GRows(6) As DataRow
    Private Dataset As New DataSet
    ''' <summary>
    ''' A position in the Items rows, not a key; SelectOtherRows and UpdateCurrent read it, and in
    ''' this class only New and FindKey set it.
    ''' </summary>
    Public currentRowIndex As Integer
    Private Connection As New MySqlConnection(My.Settings.OriginalConString)
    ''' <summary>
    ''' Adapter n loads and saves Dataset.Tables(n), and UpdateDataSet relies on that match.
    ''' </summary>
    Private DataAdapter(5) As MySqlDataAdapter
    Private ComBuider(5) As MySqlCommandBuilder
    Private Relation(5) As DataRelation
    Public WithEvents DrugBindingSource As New BindingSource
    Private Queries As New Sqltexts

    ''' <summary>
    ''' Refreshes CurrentDrug from the Items row with this key but leaves currentRowIndex unchanged,
    ''' whereas FindKey moves the index without refreshing CurrentDrug.
    ''' </summary>
    Public Sub FindRow(ByVal KeyToFind As String)
        SelectOtherRows(Dataset.Tables(0).Rows.Find(KeyToFind))
        CreateObjectFromRows(GRows)
    End Sub
    ''' <summary>
    ''' Gives each table a detached row in edit mode, and on the first pass the category dialog
    ''' supplies CategoryCode and a generated ItemCode. On Cancel it returns False at once; by then
    ''' only GRows(0) has been replaced, and slots 1 to 5 still hold the previous drug's rows.
    ''' </summary>
    Public Function CreateNew() As Boolean
        For count = 0 To Dataset.Tables.Count - 1
            GRows(count) = Dataset.Tables(count).NewRow()
            GRows(count).BeginEdit()
            Select Case count
                Case 0
                    If New_Category.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        GRows(0)("CategoryCode") = New_Category.CategoryCode
                        GRows(count)("ItemCode") = CodeGen.GetNewCode(New_Category.CategoryCode)
                    Else
                        Return False
                    End If
            End Select
            Select Case Dataset
            End Select
        Next
        ' The new rows hold only nulls, which CreateObjectFromRows cannot read, so CurrentDrug
        ' starts empty with the new codes.
        CurrentDrug = New Drug(New GenericName, New Price, New Stock, New IndustryInformation, New Manufacturer, True)
        CurrentDrug.CategoryCode = GRows(0)("CategoryCode")
        CurrentDrug.DrugCode = GRows(0)("ItemCode")
        Return True
    End Function
    ''' <summary>
    ''' CurrentDrug is copied into the slots first because key columns such as ItemCode must hold
    ''' values before Rows.Add accepts a row into a keyed table. Each row then joins the table of
    ''' the same index, and everything is saved.
    ''' </summary>
    Public Sub AcceptNew()
        Dim count As Integer
        CreateRowsFromObject(CurrentDrug)

        For count = 0 To Dataset.Tables.Count - 1
            Dataset.Tables(count).Rows.Add(GRows(count))
            GRows(count).EndEdit()
        Next
        UpdateDataSet()
    End Sub
    ''' <summary>
    ''' A value that is not a Drug makes TryCast give Nothing, so the first member access throws.
    ''' CategoryCode is not written here, so a new Items row keeps the code CreateNew set, and the
    ''' IndustryInf row in slot 2 only receives its ItemCode.
    ''' </summary>
    Public Sub CreateRowsFromObject(ByRef value As Object)
        With TryCast(value, Drug)
            GRows(0)("ItemCode") = .DrugCode
            GRows(0)("ItemName") = .DrugName
            GRows(0)("Updated") = .Updated
            GRows(0)("UpdatedBy") = .UpdatedBy
            GRows(0)("GenericCode") = .DrugGenericName.GenericCode
            GRows(0)("IsActive") = .IsActive
            '-------------------------------------------------------------------
            GRows(1)("GenericCode") = .DrugGenericName.GenericCode
            GRows(1)("GenericName") = .DrugGenericName.GenericName
            GRows(1)("AdultDosageByWeight") = .DrugGenericName.AdultDose
            GRows(1)("ChildrenDosage") = .DrugGenericName.ChildrenDose
            GRows(1)("GeneralUse") = .DrugGenericName.GeneralUse
            GRows(1)("PharmaCode") = .DrugGenericName.Pharmacology
            GRows(1)("Updated") = .DrugGenericName.Updated
            GRows(1)("UpdatedBy") = .DrugGenericName.UpdatedBy
            '------------------------------------------------------------------------
            GRows(2)("ItemCode") = .DrugCode
            ' The slot index, not the order of these blocks, decides the table; slot 5 is the
            ' Industries row.
            GRows(5)("ManufacturerCode") = .Manufacturer.ManufacturerCode
            GRows(5)("ManufacturerName") = .Manufacturer.ManufacturerName
            GRows(5)("ManufacturerAddress") = .Manufacturer.ManufacturerAddress
            GRows(5)("Updated") = .Manufacturer.Updated
            GRows(5)("UpdatedBy") = .Manufacturer.UpdatedBy
            '--------------------------------------------------------------------------
            GRows(3)("ItemCode") = .DrugCode
            GRows(3)("UpdatedBy") = .DrugPrice.UpdatedBy
            GRows(3)("Updated") = .DrugPrice.Updated
            GRows(3)("CostPrice") = .DrugPrice.CostPrice
            GRows(3)("RetailPrice") = .DrugPrice.RetailPrice
            GRows(3)("WholesalePrice") = .DrugPrice.WholesalePrice
            '--------------------------------------------------------------------------
            GRows(4)("ItemCode") = .DrugCode
            GRows(4)("StockQty") = .DrugStock.StockQty
            GRows(4)("StockLimit") = .DrugStock.StockLimit
            GRows(4)("Store") = .DrugStock.Store
            GRows(4)("Updated") = .DrugStock.Updated
            GRows(4)("UpdatedBy") = .DrugStock.UpdatedBy
            '-------------------------------------------------------------

        End With
    End Sub
    ''' <summary>
    ''' Rows must follow the GRows slot order, and every slot is read, so a Nothing slot throws
    ''' NullReferenceException. A DBNull read into a String or Boolean field throws an invalid cast.
    ''' </summary>
    Public Sub CreateObjectFromRows(ByVal Rows() As DataRow)
        Dim GenRow As DataRow = Rows(0)
        Dim SProfRow As DataRow = Rows(1)
        Dim IndRow As DataRow = Rows(2)
        Dim PriceRow As DataRow = Rows(3)
        Dim StockRow As DataRow = Rows(4)
        Dim ManRow As DataRow = Rows(5)
        With CurrentDrug
            .CategoryCode = GenRow.Item("CategoryCode")
            .DrugCode = GenRow.Item("ItemCode")
            .DrugName = GenRow.Item("ItemName")
            .IsActive = GenRow.Item("IsActive")
            ' This cast needs the Items Updated column to arrive as a MySqlDateTime; the
            ' IndustryInf, Prices and Industries timestamps go through ConvertToRealDate instead.
            Dim dt As MySqlDateTime = GenRow("Updated")
            .Updated = dt.GetDateTime
            .UpdatedBy = GenRow.Item("UpdatedBy")

            '------------------------------------------------
            .DrugGenericName.AdultDose = SProfRow.Item("AdultDosageByWeight")
            .DrugGenericName.ChildrenDose = SProfRow.Item("ChildrenDosage")
            .DrugGenericName.GeneralUse = SProfRow.Item("GeneralUse")
            .DrugGenericName.GenericCode = SProfRow.Item("GenericCode")
            .DrugGenericName.GenericName = SProfRow.Item("GenericName")
            dt = SProfRow.Item("Updated")
            .DrugGenericName.Updated = dt.GetDateTime
            .DrugGenericName.UpdatedBy = SProfRow.Item("UpdatedBy")
            '-------------------------------------------------
            .DrugIndustryInf.IBatchNumber = IndRow.Item("BatchNumber")
            .DrugIndustryInf.INafdacNumber = IndRow.Item("NafdacNumber")
            dt = IndRow.Item("ManufactureDate")
            .DrugIndustryInf.IManufactureDate = dt.GetDateTime
            dt = IndRow.Item("ExpiryDate")
            .DrugIndustryInf.IExpiryDate = dt.GetDateTime
            .DrugIndustryInf.IStorage = IndRow.Item("Storage")
            .DrugIndustryInf.IWarning = IndRow.Item("Warning")
            .DrugIndustryInf.Updated = ConvertToRealDate(IndRow.Item("Updated"))
            .DrugIndustryInf.UpdatedBy = IndRow.Item("UpdatedBy")
            '----------------------------------------------
            .DrugPrice.CostPrice = CStr(PriceRow.Item("CostPrice"))
            .DrugPrice.RetailPrice = CStr(PriceRow.Item("RetailPrice"))
            .DrugPrice.WholesalePrice = CStr(PriceRow.Item("WholesalePrice"))
            .DrugPrice.UpdatedBy = PriceRow.Item("UpdatedBy")
            .DrugPrice.Updated = ConvertToRealDate(PriceRow.Item("Updated"))
            '--------------------------------------------------
            .DrugStock.StockQty = CStr(StockRow.Item("StockQty"))
            .DrugStock.Store = StockRow.Item("Store")
            .DrugStock.StockLimit = StockRow.Item("StockLimit")
            .DrugStock.HowUpdated = StockRow.Item("HowUpdated")
            .DrugStock.UpdatedBy = StockRow.Item("UpdatedBy")
            ' The stock timestamp is only read here, and its conversion waits for the Try below,
            ' so every other field is already copied if that conversion fails.
            dt = StockRow.Item("Updated")
            '--------------------------------------------------
            .Manufacturer.ManufacturerCode = ManRow.Item("ManufacturerCode")
            .Manufacturer.ManufacturerName = ManRow.Item("ManufacturerName")
            .Manufacturer.ManufacturerAddress = ManRow.Item("ManufacturerAddress")
            .Manufacturer.UpdatedBy = ManRow.Item("UpdatedBy")
            .Manufacturer.Updated = ConvertToRealDate(ManRow.Item("Updated"))


            Try

                ' GetDateTime throws for a MySqlDateTime holding no valid date, such as a zero
                ' date, and the catch then keeps the stock's earlier Updated value.
                .DrugStock.Updated = dt.GetDateTime


            Catch ex As Exception
                'new row so no changes must be made


            End Try

        End With

    End Sub
    ''' <summary>
    ''' Writes an edited Drug into the cached Items, Prices, CurrentStock and IndustryInf rows and
    ''' leaves Generics and Industries alone; nothing reaches the database until UpdateDataSet. The
    ''' Items row comes from currentRowIndex, so that index must point at this drug, and each
    ''' timestamp is set to Now rather than taken from the object.
    ''' </summary>
    Public Function UpdateCurrent(ByRef value As Drug) As Boolean
        With value
            Dim row As DataRow
            row = Dataset.Tables("Items").Rows(currentRowIndex)
            row("ItemCode") = .NewCode
            row("ItemName") = .DrugName
            row("Updated") = ConvertToMySqlDate(Now)
            row("UpdatedBy") = .UpdatedBy
            row("GenericCode") = .DrugGenericName.GenericCode
            row("CategoryCode") = .CategoryCode
            row("IsActive") = .IsActive
            ' Returns False at the first row with a recorded error, and edits already made to
            ' earlier rows stay in place.
            If row.HasErrors Then
                Return False
            End If
            Dim key As String = .DrugCode
            row = Nothing
            ' The lookup uses the old .DrugCode because this row's ItemCode is about to become
            ' .NewCode; with DrugCode A1 and NewCode A2, the row is found under A1 and left keyed
            ' A2.
            row = Dataset.Tables("Prices").Rows.Find(key)

            row("ItemCode") = .NewCode
            row("UpdatedBy") = .DrugPrice.UpdatedBy
            row("Updated") = ConvertToMySqlDate(Now)
            row("CostPrice") = .DrugPrice.CostPrice
            row("RetailPrice") = .DrugPrice.RetailPrice
            row("WholesalePrice") = .DrugPrice.WholesalePrice

            If row.HasErrors Then Return False
            key = .DrugCode
            row = Nothing
            ' StockQty, StockLimit and Store are written, but the stock's UpdatedBy and HowUpdated
            ' are left as they were.
            row = Dataset.Tables("CurrentStock").Rows.Find(key)
            row("ItemCode") = .NewCode
            row("StockQty") = .DrugStock.StockQty
            row("StockLimit") = .DrugStock.StockLimit
            row("Store") = .DrugStock.Store
            row("Updated") = ConvertToMySqlDate(Now)
            If row.HasErrors Then Return False
            key = .DrugCode
            row = Nothing
            row = Dataset.Tables("IndustryInf").Rows.Find(key)
            Dim conKey As String = .DrugIndustryInf.IBatchNumber
            row("ItemCode") = .NewCode
            row("BatchNumber") = .DrugIndustryInf.IBatchNumber
            row("ExpiryDate") = ConvertToMySqlDate(.DrugIndustryInf.IExpiryDate)
            row("ManufactureDate") = ConvertToMySqlDate(.DrugIndustryInf.IManufactureDate)
            row("Storage") = .DrugIndustryInf.IStorage
            row("Warning") = .DrugIndustryInf.IWarning
            row("Updated") = ConvertToMySqlDate(Now)
            row("UpdatedBy") = .DrugIndustryInf.UpdatedBy
            row("NafdacNumber") = .DrugIndustryInf.INafdacNumber
            If row.HasErrors Then Return False
        End With
        Return True
    End Function
    Public Function GetCurrentObject() As Object
        Return CurrentDrug
    End Function
    ''' <summary>
    ''' GenericCode from the Items row finds the Generics row, ItemCode finds the IndustryInf,
    ''' Prices and CurrentStock rows, and ManufacturerCode finds the Industries row. Without a
    ''' parent row, the Items row is the one at currentRowIndex, and only the Updating call also
    ''' refreshes CurrentDrug. A missing related row just leaves Nothing in its slot. A missing
    ''' Items row or a bad index throws, and the catch ends the method silently with the earlier
    ''' slots already replaced.
    ''' </summary>
    Public Sub SelectOtherRows(Optional ByVal ParentObjectRow As DataRow = Nothing, Optional ByVal Updating As Boolean = False)
        Try
            Dim FK As String
            If ParentObjectRow Is Nothing And Updating = True Then
                GRows(0) = Dataset.Tables(0).Rows(currentRowIndex)
                FK = GRows(0)("GenericCode")
                GRows(1) = Dataset.Tables("Generics").Rows.Find(FK)
                FK = GRows(0)("ItemCode")
                GRows(2) = Dataset.Tables("IndustryInf").Rows.Find(FK)
                GRows(3) = Dataset.Tables("Prices").Rows.Find(FK)
                GRows(4) = Dataset.Tables("CurrentStock").Rows.Find(FK)

                FK = GRows(0)("ManufacturerCode")
                GRows(5) = Dataset.Tables("Industries").Rows.Find(FK)
                '----------------------------------------------------------------------------------------------
                CreateObjectFromRows(GRows)

            ElseIf ParentObjectRow Is Nothing And Updating = False Then
                'NOT UPDATING AND NO PARENTROW
                GRows(0) = Dataset.Tables(0).Rows(currentRowIndex)
                FK = GRows(0)("GenericCode")
                GRows(1) = Dataset.Tables("Generics").Rows.Find(FK)
                FK = GRows(0)("ItemCode")
                GRows(2) = Dataset.Tables("IndustryInf").Rows.Find(FK)
                GRows(3) = Dataset.Tables("Prices").Rows.Find(FK)
                GRows(4) = Dataset.Tables("CurrentStock").Rows.Find(FK)

                FK = GRows(0)("ManufacturerCode")
                GRows(5) = Dataset.Tables("Industries").Rows.Find(FK)

            Else
                'OTHERWISE WITH A PARENTROW
                FK = ParentObjectRow("ItemCode")
                ' Only ItemCode is taken from the parent row, and the Items row is looked up
                ' again, so any row with an ItemCode column can serve as the parent.
                GRows(0) = Dataset.Tables("Items").Rows.Find(FK)
                FK = GRows(0)("GenericCode")
                GRows(1) = Dataset.Tables("Generics").Rows.Find(FK)
                FK = GRows(0)("ItemCode")
                GRows(2) = Dataset.Tables("IndustryInf").Rows.Find(FK)
                GRows(3) = Dataset.Tables("Prices").Rows.Find(FK)
                GRows(4) = Dataset.Tables("CurrentStock").Rows.Find(FK)

                FK = GRows(0)("ManufacturerCode")
                GRows(5) = Dataset.Tables("Industries").Rows.Find(FK)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' CurrentDrug must exist before CreateObjectFromRows writes into it, and the tables must be
    ''' filled before SelectOtherRows reads Items row 0. If Items is empty, that lookup fails
    ''' quietly, GRows(0) stays Nothing, and CreateObjectFromRows throws.
    ''' </summary>
    Public Sub New()
        CurrentDrug = New Drug(New GenericName, New Price, New Stock, New IndustryInformation, New Manufacturer, True)
        FillDataSet()
        currentRowIndex = 0
        SelectOtherRows()
        CreateObjectFromRows(GRows)
    End Sub
    ''' <summary>
    ''' Clear empties the tables but keeps them, so a repeat call merges schema into the existing
    ''' tables. FillSchema with SchemaType.Source brings in the primary keys that every Rows.Find
    ''' here needs, and it fixes the table order.
    ''' </summary>
    Public Sub FillDataSet()
        Dataset.Clear()
        DataAdapter(0) = New MySqlDataAdapter(Queries.SelectAllDrugs, Connection)
        DataAdapter(0).FillSchema(Dataset, SchemaType.Source, "Items")
        DataAdapter(1) = New MySqlDataAdapter(Queries.SelectAllGenerics, Connection)
        DataAdapter(1).FillSchema(Dataset, SchemaType.Source, "Generics")
        DataAdapter(2) = New MySqlDataAdapter(Queries.SelectAllIndustryInf, Connection)
        DataAdapter(2).FillSchema(Dataset, SchemaType.Source, "IndustryInf")
        DataAdapter(3) = New MySqlDataAdapter(Queries.SelectAllPrices, Connection)
        DataAdapter(3).FillSchema(Dataset, SchemaType.Source, "Prices")
        DataAdapter(4) = New MySqlDataAdapter(Queries.SelectAllStockQty, Connection)
        DataAdapter(4).FillSchema(Dataset, SchemaType.Source, "CurrentStock")
        DataAdapter(5) = New MySqlDataAdapter(Queries.SelectAllIndustry, Connection)
        DataAdapter(5).FillSchema(Dataset, SchemaType.Source, "Industries")
        '-----------------------------------------------------------------------------
        DataAdapter(0) = New MySqlDataAdapter(Queries.SelectAllDrugs, Connection)
        DataAdapter(0).Fill(Dataset, "Items")
        ComBuider(0) = New MySqlCommandBuilder(DataAdapter(0))
        'end -----------------------------------------------------------------------
        DataAdapter(1) = New MySqlDataAdapter(Queries.SelectAllGenerics, Connection) ' GenericProfile
        DataAdapter(1).Fill(Dataset, "Generics")
        ComBuider(1) = New MySqlCommandBuilder(DataAdapter(1))
        'end -------------------------------------------------
        DataAdapter(2) = New MySqlDataAdapter(Queries.SelectAllIndustryInf, Connection) 'IndustryInf
        DataAdapter(2).Fill(Dataset, "IndustryInf")
        ComBuider(2) = New MySqlCommandBuilder(DataAdapter(2))
        'end --------------------------------------------------
        DataAdapter(3) = New MySqlDataAdapter(Queries.SelectAllPrices, Connection) 'price
        DataAdapter(3).Fill(Dataset, "Prices")
        ComBuider(3) = New MySqlCommandBuilder(DataAdapter(3))
        'end ---------------------------------------------------
        DataAdapter(4) = New MySqlDataAdapter(Queries.SelectAllStockQty, Connection) 'stock
        DataAdapter(4).Fill(Dataset, "CurrentStock")
        ComBuider(4) = New MySqlCommandBuilder(DataAdapter(4))
        'end ----------------------------------------------------
        DataAdapter(5) = New MySqlDataAdapter(Queries.SelectAllIndustry, Connection) 'manufacturer
        DataAdapter(5).Fill(Dataset, "Industries")
        ComBuider(5) = New MySqlCommandBuilder(DataAdapter(5))
        'end -----------------------------------------------------
        DrugBindingSource.DataSource = Dataset.Tables("Items")

    End Sub
    ''' <summary>
    ''' Update sends added rows as inserts, modified rows as updates and deleted rows as deletes,
    ''' then accepts the changes, working through the tables in index order with Items first.
    ''' </summary>
    Public Sub UpdateDataSet()
        For count = 0 To Dataset.Tables.Count - 1
            DataAdapter(count).Update(Dataset.Tables(count))
        Next

    End Sub
    ''' <summary>
    ''' An unknown key makes Find return Nothing and IndexOf return -1. SelectOtherRows then fails
    ''' on Rows(-1), so GRows keep their old rows while currentRowIndex is left at -1.
    ''' </summary>
    Public Sub FindKey(ByVal KeyToFind As String)
        Dim currentRow As DataRow = Dataset.Tables(0).Rows.Find(KeyToFind)
        currentRowIndex = Dataset.Tables(0).Rows.IndexOf(currentRow)
        SelectOtherRows(currentRow)

    End Sub
    ''' <summary>
    ''' Only the Items row is touched, and the rows in the other tables stay. The row is marked
    ''' Deleted, so UpdateDataSet sends its delete.
    ''' </summary>
    Public Function Delete() As Boolean

        ' The row is found by CurrentDrug.DrugCode rather than currentRowIndex, so the deleted
        ' drug is whichever one was last copied into CurrentDrug.
        Dim row As DataRow = Dataset.Tables("Items").Rows.Find(CurrentDrug.DrugCode)
        row.Delete()


    End Function
End Class
