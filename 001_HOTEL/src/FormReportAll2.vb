' Builds a multi-section summary of hotel room revenue and shop sales, puts each section in its
' own ListView, and then copies all five lists into a report table for printing. Button1_Click
' clears the lists and runs the searches in a fixed order: Search_Income_Room fills ListView5 with
' per-date totals, Search_Room fills ListView1, Search_Products (which first calls ปรับ) fills
' ListView2 and ListView4, and Search_Debt fills ListView3. Every search reads the two date
' pickers to build four periods: the picked range, the whole month of the first picker, that month
' from day 1 up to the first picker's day, and the same month-to-date window one year earlier.
' Button2_Click reads only the item texts of the filled lists and runs no queries of its own, so
' it depends on a prior search.
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Drawing.Printing
''' <summary>
''' The five ListViews are the only state shared between the search routines and the print handler;
''' each list row holds a label followed by four period columns, always in the order range, whole
''' month, month-to-date, last year's month-to-date.
''' </summary>
Public Class FormReportAll2

    ''' <summary>
    ''' Runs every search against the current picker values and rebuilds all five lists from
    ''' scratch, showing PanelEx1 while the work runs.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        PanelEx1.Visible = True
        ' The queries below run on the UI thread and block it, so DoEvents lets the panel paint
        ' before the work starts; without it the panel would not appear until the handler returns.
        Application.DoEvents()
        ' The search routines only append items and never remove them, so the lists must be
        ' emptied here or a second click would stack new rows under the old ones.
        ListView1.Items.Clear()
        ListView2.Items.Clear()
        ListView3.Items.Clear()
        ListView4.Items.Clear()
        ListView5.Items.Clear()
        ' The order sets the row order in the lists: Search_Products calls ปรับ before adding
        ' per-shop rows, so that routine's row lands at the top of ListView2 and ListView4.
        Search_Income_Room()
        Search_Room()
        Search_Products()
        Search_Debt()
        ' Hidden again with a second DoEvents so the panel disappears at once rather than after
        ' the next message loop pass.
        PanelEx1.Visible = False
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Merges four per-date result sets into ListView5 so that each distinct date gets one item,
    ''' and each period's daily sum goes into that period's column.
    ''' </summary>
    Sub Search_Income_Room()
        Dim ds_com, ds_company, ds_debt, ds_debt_company As DataSet
        ' The range period concatenates the Date values directly, so their text follows the
        ' current culture's date format, while the other three periods use the fixed
        ' year-month-day layout built by Format.
        ds_com = connect("SELECT TransactionHotelDate,SUM(TransactionHotelPrice) As TransactionHotelPrice  FROM TransactionHotel where TransactionHotelDate>='" & DateTimePicker1.Value.Date & "' AND TransactionHotelDate<='" & DateTimePicker2.Value.Date & "'  Group by TransactionHotelDate ")
        ' The whole-month period: "yyyy-MM-1" keeps the 1 as a literal day, and the upper bound
        ' appends DaysInMonth, so a picked day of 15 in a 30-day month gives the bounds day 1 and
        ' day 30 of that month.
        ds_company = connect("SELECT TransactionHotelDate,SUM(TransactionHotelPrice) As TransactionHotelPrice  FROM TransactionHotel where TransactionHotelDate>='" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-" & DateTime.DaysInMonth(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month) & "") & "'  Group by TransactionHotelDate ")
        ' The month-to-date period runs from day 1 to the picked day itself, so with the 15th
        ' picked it covers days 1 to 15.
        ds_debt = connect("SELECT TransactionHotelDate,SUM(TransactionHotelPrice) As TransactionHotelPrice  FROM TransactionHotel where TransactionHotelDate>='" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "'  Group by TransactionHotelDate ")
        ' The same month-to-date window one year back; AddYears(-1) moves a 29 February to 28
        ' February, so the window still ends on a valid day.
        ds_debt_company = connect("SELECT TransactionHotelDate,SUM(TransactionHotelPrice) As TransactionHotelPrice  FROM TransactionHotel where TransactionHotelDate>='" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-dd") & "'  Group by TransactionHotelDate ")

        ' First pass: each daily sum from the range query either creates a new item or fills
        ' column 1 of an item already holding that date.
        For i As Integer = 0 To ds_com.Tables(0).Rows.Count - 1
            ' -1 marks "no item with this date yet"; the inner loop is a linear scan, so the cost
            ' grows with the number of items times the number of rows.
            Dim x As Integer = -1
            For u As Integer = 0 To ListView5.Items.Count - 1
                If ListView5.Items(u).SubItems(0).Text = ds_com.Tables(0).Rows(i)("TransactionHotelDate") Then
                    x = u
                    Exit For
                End If
            Next
            ' A new item gets the date, this period's sum formatted with two decimals, and "0" in
            ' the other three columns, so every item always has exactly five sub-items for
            ' Button2_Click to read.
            If x = -1 Then
                With ListView5
                    .Items.Add(ds_com.Tables(0).Rows(i)("TransactionHotelDate"))
                    .Items(.Items.Count - 1).SubItems.Add(Format(ds_com.Tables(0).Rows(i)("TransactionHotelPrice"), "0.00"))
                    .Items(.Items.Count - 1).SubItems.Add(0)
                    .Items(.Items.Count - 1).SubItems.Add(0)
                    .Items(.Items.Count - 1).SubItems.Add(0)
                End With
            Else
                ' An existing item keeps its other columns and only has column 1 overwritten; each
                ' query groups by date, so a date occurs once per pass and nothing is lost by
                ' overwriting.
                ListView5.Items(x).SubItems(1).Text = Format(ds_com.Tables(0).Rows(i)("TransactionHotelPrice"), "0.00")
            End If
        Next

        ' Second pass does the same for the whole-month sums in column 2; a date that falls in
        ' both the picked range and the month ends up as one item with both columns filled.
        For i As Integer = 0 To ds_company.Tables(0).Rows.Count - 1
            Dim x As Integer = -1
            For u As Integer = 0 To ListView5.Items.Count - 1
                If ListView5.Items(u).SubItems(0).Text = ds_company.Tables(0).Rows(i)("TransactionHotelDate") Then
                    x = u
                    Exit For
                End If
            Next
            If x = -1 Then
                With ListView5
                    .Items.Add(ds_company.Tables(0).Rows(i)("TransactionHotelDate"))
                    .Items(.Items.Count - 1).SubItems.Add(0)
                    .Items(.Items.Count - 1).SubItems.Add(Format(ds_company.Tables(0).Rows(i)("TransactionHotelPrice"), "0.00"))
                    .Items(.Items.Count - 1).SubItems.Add(0)
                    .Items(.Items.Count - 1).SubItems.Add(0)
                End With
            Else
                ListView5.Items(x).SubItems(2).Text = Format(ds_company.Tables(0).Rows(i)("TransactionHotelPrice"), "0.00")
            End If
        Next

        ' Third pass fills column 3 with the month-to-date sums; these dates are a subset of the
        ' whole-month dates, so they normally find an existing item.
        For i As Integer = 0 To ds_debt.Tables(0).Rows.Count - 1
            Dim x As Integer = -1
            For u As Integer = 0 To ListView5.Items.Count - 1
                If ListView5.Items(u).SubItems(0).Text = ds_debt.Tables(0).Rows(i)("TransactionHotelDate") Then
                    x = u
                    Exit For
                End If
            Next
            If x = -1 Then
                With ListView5
                    .Items.Add(ds_debt.Tables(0).Rows(i)("TransactionHotelDate"))
                    .Items(.Items.Count - 1).SubItems.Add(0)
                    .Items(.Items.Count - 1).SubItems.Add(0)
                    .Items(.Items.Count - 1).SubItems.Add(Format(ds_debt.Tables(0).Rows(i)("TransactionHotelPrice"), "0.00"))
                    .Items(.Items.Count - 1).SubItems.Add(0)
                End With
            Else
                ListView5.Items(x).SubItems(3).Text = Format(ds_debt.Tables(0).Rows(i)("TransactionHotelPrice"), "0.00")
            End If
        Next

        ' Fourth pass fills column 4; these dates lie a year before the first picker, which is
        ' earlier than every date in the other three periods, so they never match and always add
        ' new items with zeros in columns 1 to 3.
        For i As Integer = 0 To ds_debt_company.Tables(0).Rows.Count - 1
            Dim x As Integer = -1
            For u As Integer = 0 To ListView5.Items.Count - 1
                If ListView5.Items(u).SubItems(0).Text = ds_debt_company.Tables(0).Rows(i)("TransactionHotelDate") Then
                    x = u
                    Exit For
                End If
            Next
            If x = -1 Then
                With ListView5
                    .Items.Add(ds_debt_company.Tables(0).Rows(i)("TransactionHotelDate"))
                    .Items(.Items.Count - 1).SubItems.Add(0)
                    .Items(.Items.Count - 1).SubItems.Add(0)
                    .Items(.Items.Count - 1).SubItems.Add(0)
                    .Items(.Items.Count - 1).SubItems.Add(Format(ds_debt_company.Tables(0).Rows(i)("TransactionHotelPrice"), "0.00"))
                End With
            Else
                ListView5.Items(x).SubItems(4).Text = Format(ds_debt_company.Tables(0).Rows(i)("TransactionHotelPrice"), "0.00")
            End If
        Next

    End Sub
    ''' <summary>
    ''' Adds one ListView1 row per measure, each holding that measure's total over the four periods;
    ''' every query is an aggregate with no GROUP BY, so each result has exactly one row and Rows(0)
    ''' always exists.
    ''' </summary>
    Sub Search_Room()
        Dim ds_com, ds_company, ds_debt, ds_debt_company As DataSet
        ' When no transaction falls in the period, SUM yields NULL, which reaches the row as
        ' DBNull.
        ds_com = connect("SELECT SUM(TransactionHotelPrice) as TransactionHotelPrice,SUM(TransactionHotelPriceActual) as TransactionHotelPriceActual,SUM(TransactionHotelPriceActual-TransactionHotelPrice) as TransactionHotelCom FROM TransactionHotel where TransactionHotelDate>='" & DateTimePicker1.Value.Date & "' AND TransactionHotelDate<='" & DateTimePicker2.Value.Date & "'")
        ds_company = connect("SELECT SUM(TransactionHotelPrice) as TransactionHotelPrice,SUM(TransactionHotelPriceActual) as TransactionHotelPriceActual,SUM(TransactionHotelPriceActual-TransactionHotelPrice) as TransactionHotelCom FROM TransactionHotel where TransactionHotelDate>='" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-" & DateTime.DaysInMonth(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month) & "") & "'")
        ds_debt = connect("SELECT SUM(TransactionHotelPrice) as TransactionHotelPrice,SUM(TransactionHotelPriceActual) as TransactionHotelPriceActual,SUM(TransactionHotelPriceActual-TransactionHotelPrice) as TransactionHotelCom FROM TransactionHotel where TransactionHotelDate>='" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "'")
        ds_debt_company = connect("SELECT SUM(TransactionHotelPrice) as TransactionHotelPrice,SUM(TransactionHotelPriceActual) as TransactionHotelPriceActual,SUM(TransactionHotelPriceActual-TransactionHotelPrice) as TransactionHotelCom FROM TransactionHotel where TransactionHotelDate>='" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-dd") & "'")

        With ListView1
            .Items.Add("ยอดโรงแรม")
            ' DBNull.ToString returns an empty string, so an empty period shows a blank cell here
            ' rather than 0.
            .Items(.Items.Count - 1).SubItems.Add(ds_com.Tables(0).Rows(0)("TransactionHotelPrice").ToString)
            .Items(.Items.Count - 1).SubItems.Add(ds_company.Tables(0).Rows(0)("TransactionHotelPrice").ToString)
            .Items(.Items.Count - 1).SubItems.Add(ds_debt.Tables(0).Rows(0)("TransactionHotelPrice").ToString)
            .Items(.Items.Count - 1).SubItems.Add(ds_debt_company.Tables(0).Rows(0)("TransactionHotelPrice").ToString)
        End With

        ' Runs the same four queries as the first block; only the column read differs, taking
        ' TransactionHotelCom, the summed difference between actual and listed price.
        ds_com = connect("SELECT SUM(TransactionHotelPrice) as TransactionHotelPrice,SUM(TransactionHotelPriceActual) as TransactionHotelPriceActual,SUM(TransactionHotelPriceActual-TransactionHotelPrice) as TransactionHotelCom FROM TransactionHotel where TransactionHotelDate>='" & DateTimePicker1.Value.Date & "' AND TransactionHotelDate<='" & DateTimePicker2.Value.Date & "'")
        ds_company = connect("SELECT SUM(TransactionHotelPrice) as TransactionHotelPrice,SUM(TransactionHotelPriceActual) as TransactionHotelPriceActual,SUM(TransactionHotelPriceActual-TransactionHotelPrice) as TransactionHotelCom FROM TransactionHotel where TransactionHotelDate>='" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-" & DateTime.DaysInMonth(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month) & "") & "'")
        ds_debt = connect("SELECT SUM(TransactionHotelPrice) as TransactionHotelPrice,SUM(TransactionHotelPriceActual) as TransactionHotelPriceActual,SUM(TransactionHotelPriceActual-TransactionHotelPrice) as TransactionHotelCom FROM TransactionHotel where TransactionHotelDate>='" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "'")
        ds_debt_company = connect("SELECT SUM(TransactionHotelPrice) as TransactionHotelPrice,SUM(TransactionHotelPriceActual) as TransactionHotelPriceActual,SUM(TransactionHotelPriceActual-TransactionHotelPrice) as TransactionHotelCom FROM TransactionHotel where TransactionHotelDate>='" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-dd") & "'")

        With ListView1
            .Items.Add("ยอดค่าต๋งโรงแรม")
            ' Worked example: two transactions priced 500 and 800 with actual prices 600 and 1000
            ' give TransactionHotelPrice 1300, TransactionHotelPriceActual 1600 and
            ' TransactionHotelCom 300.
            .Items(.Items.Count - 1).SubItems.Add(ds_com.Tables(0).Rows(0)("TransactionHotelCom").ToString)
            .Items(.Items.Count - 1).SubItems.Add(ds_company.Tables(0).Rows(0)("TransactionHotelCom").ToString)
            .Items(.Items.Count - 1).SubItems.Add(ds_debt.Tables(0).Rows(0)("TransactionHotelCom").ToString)
            .Items(.Items.Count - 1).SubItems.Add(ds_debt_company.Tables(0).Rows(0)("TransactionHotelCom").ToString)
        End With

        ' This third set of queries drops the difference column and the row below reads the summed
        ' actual price.
        ds_com = connect("SELECT SUM(TransactionHotelPrice) as TransactionHotelPrice,SUM(TransactionHotelPriceActual) as TransactionHotelPriceActual FROM TransactionHotel where TransactionHotelDate>='" & DateTimePicker1.Value.Date & "' AND TransactionHotelDate<='" & DateTimePicker2.Value.Date & "'")
        ds_company = connect("SELECT SUM(TransactionHotelPrice) as TransactionHotelPrice,SUM(TransactionHotelPriceActual) as TransactionHotelPriceActual FROM TransactionHotel where TransactionHotelDate>='" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-" & DateTime.DaysInMonth(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month) & "") & "'")
        ds_debt = connect("SELECT SUM(TransactionHotelPrice) as TransactionHotelPrice,SUM(TransactionHotelPriceActual) as TransactionHotelPriceActual FROM TransactionHotel where TransactionHotelDate>='" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "'")
        ds_debt_company = connect("SELECT SUM(TransactionHotelPrice) as TransactionHotelPrice,SUM(TransactionHotelPriceActual) as TransactionHotelPriceActual FROM TransactionHotel where TransactionHotelDate>='" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-dd") & "'")

        With ListView1
            .Items.Add("ยอดค่าคอมมิชชั่น")
            .Items(.Items.Count - 1).SubItems.Add(ds_com.Tables(0).Rows(0)("TransactionHotelPriceActual").ToString)
            .Items(.Items.Count - 1).SubItems.Add(ds_company.Tables(0).Rows(0)("TransactionHotelPriceActual").ToString)
            .Items(.Items.Count - 1).SubItems.Add(ds_debt.Tables(0).Rows(0)("TransactionHotelPriceActual").ToString)
            .Items(.Items.Count - 1).SubItems.Add(ds_debt_company.Tables(0).Rows(0)("TransactionHotelPriceActual").ToString)
        End With

        ds_com = connect("" & DateTimePicker1.Value.Date & "' AND TransactionHotelDate<='" & DateTimePicker2.Value.Date & "'")
        ds_company = connect("" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-" & DateTime.DaysInMonth(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month) & "") & "'")
        ds_debt = connect("" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "'")
        ds_debt_company = connect("" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-dd") & "'")

        With ListView1
            .Items.Add("")
            .Items(.Items.Count - 1).SubItems.Add(ds_com.Tables(0).Rows(0)("TransactionHotelPrice"))
            .Items(.Items.Count - 1).SubItems.Add(ds_company.Tables(0).Rows(0)("TransactionHotelPrice"))
            .Items(.Items.Count - 1).SubItems.Add(ds_debt.Tables(0).Rows(0)("TransactionHotelPrice"))
            .Items(.Items.Count - 1).SubItems.Add(ds_debt_company.Tables(0).Rows(0)("TransactionHotelPrice"))
        End With

        ds_com = connect("" & DateTimePicker1.Value.Date & "' AND TransactionHotelDate<='" & DateTimePicker2.Value.Date & "'")
        ds_company = connect("" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-" & DateTime.DaysInMonth(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month) & "") & "'")
        ds_debt = connect("" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "'")
        ds_debt_company = connect("" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-dd") & "'")

        With ListView1
            .Items.Add("")
            .Items(.Items.Count - 1).SubItems.Add(ds_com.Tables(0).Rows(0)("TransactionHotelPrice"))
            .Items(.Items.Count - 1).SubItems.Add(ds_company.Tables(0).Rows(0)("TransactionHotelPrice"))
            .Items(.Items.Count - 1).SubItems.Add(ds_debt.Tables(0).Rows(0)("TransactionHotelPrice"))
            .Items(.Items.Count - 1).SubItems.Add(ds_debt_company.Tables(0).Rows(0)("TransactionHotelPrice"))
        End With

    End Sub
    ''' <summary>
    ''' Adds one row per shop to ListView2 and ListView4, after the single row that ปรับ adds first;
    ''' each row holds that shop's sums for the four periods.
    ''' </summary>
    Sub Search_Products()
        ปรับ()
        Dim ds_shop_member, ds_shop_company, ds_shop_debt, ds_shop_debt_company As DataSet
        ' Lists each ShopID that appears in sellproduct once, so a shop with no sales rows at all
        ' never gets a row.
        Dim ds As DataSet = connect("SELECT ShopID FROM sellproduct GROUP BY ShopID")
        ds_shop_member = Nothing
        ds_shop_company = Nothing
        ds_shop_debt = Nothing
        ds_shop_debt_company = Nothing

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' In VB a local declared inside a loop body without an initializer keeps its value
            ' from the previous pass, so the explicit resets on the next two lines are what
            ' restart each shop's totals at zero.
            Dim sum_shop_member, sum_shop_company, sum_shop_debt_member, sum_shop_debt_company, sum_shop_member_ปรับ, sum_shop_company_ปรับ, sum_shop_debt_member_ปรับ, sum_shop_debt_company_ปรับ As Decimal
            ' Assigning Nothing to a Decimal sets it to 0.
            sum_shop_member = Nothing : sum_shop_company = Nothing : sum_shop_debt_member = Nothing : sum_shop_debt_company = Nothing
            sum_shop_member_ปรับ = Nothing : sum_shop_company_ปรับ = Nothing : sum_shop_debt_member_ปรับ = Nothing : sum_shop_debt_company_ปรับ = Nothing
            ' Sales are tied to a shop through the join of sellproduct.ShopInsertNumber to
            ' sellshop.ShopInsertID, filtered by ShopID and the product sale date; the four
            ' queries differ only in their date bounds, which are the same four periods used
            ' elsewhere.
            ds_shop_member = connect("SELECT SUM(ProductSellPrice) as ProductSellPrice FROM sellproduct INNER JOIN sellshop ON sellproduct.ShopInsertNumber=sellshop.ShopInsertID where ShopID='" & ds.Tables(0).Rows(i)("ShopID") & "' AND ProductSellDate>='" & DateTimePicker1.Value.Date & "' AND ProductSellDate<='" & DateTimePicker2.Value.Date & "'")
            ds_shop_company = connect("SELECT SUM(ProductSellPrice) as ProductSellPrice FROM sellproduct INNER JOIN sellshop ON sellproduct.ShopInsertNumber=sellshop.ShopInsertID where ShopID='" & ds.Tables(0).Rows(i)("ShopID") & "' AND ProductSellDate>='" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND ProductSellDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-" & DateTime.DaysInMonth(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month) & "") & "'")
            ds_shop_debt = connect("SELECT SUM(ProductSellPrice) as ProductSellPrice FROM sellproduct INNER JOIN sellshop ON sellproduct.ShopInsertNumber=sellshop.ShopInsertID where ShopID='" & ds.Tables(0).Rows(i)("ShopID") & "' AND ProductSellDate>='" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND ProductSellDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "'")
            ds_shop_debt_company = connect("SELECT SUM(ProductSellPrice) as ProductSellPrice FROM sellproduct INNER JOIN sellshop ON sellproduct.ShopInsertNumber=sellshop.ShopInsertID where ShopID='" & ds.Tables(0).Rows(i)("ShopID") & "' AND ProductSellDate>='" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-1") & "' AND ProductSellDate<='" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-dd") & "'")

            'ขายปกติ
            sum_shop_member += ds_shop_member.Tables(0).Rows(0)("ProductSellPrice") : sum_shop_company += ds_shop_company.Tables(0).Rows(0)("ProductSellPrice")
            sum_shop_debt_member += ds_shop_debt.Tables(0).Rows(0)("ProductSellPrice") : sum_shop_debt_company += ds_shop_debt_company.Tables(0).Rows(0)("ProductSellPrice")
            'ขายที่ปรับ
            sum_shop_member_ปรับ += ds_shop_member.Tables(0).Rows(0)("") : sum_shop_company_ปรับ += ds_shop_company.Tables(0).Rows(0)("")
            sum_shop_debt_member_ปรับ += ds_shop_debt.Tables(0).Rows(0)("") : sum_shop_debt_company_ปรับ += ds_shop_debt_company.Tables(0).Rows(0)("")

            ds_shop_member = connect("" & ds.Tables(0).Rows(i)("ShopID") & "" & DateTimePicker1.Value.Date & "' AND TransactionHotelDate<='" & DateTimePicker2.Value.Date & "'")
            ds_shop_company = connect("" & ds.Tables(0).Rows(i)("ShopID") & "" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-" & DateTime.DaysInMonth(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month) & "") & "'")
            ds_shop_debt = connect("" & ds.Tables(0).Rows(i)("ShopID") & "" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "'")
            ds_shop_debt_company = connect("" & ds.Tables(0).Rows(i)("ShopID") & "" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-dd") & "'")

            'ขายปกติ
            sum_shop_member += ds_shop_member.Tables(0).Rows(0)("TransactionHotelPrice") : sum_shop_company += ds_shop_company.Tables(0).Rows(0)("TransactionHotelPrice")
            sum_shop_debt_member += ds_shop_debt.Tables(0).Rows(0)("TransactionHotelPrice") : sum_shop_debt_company += ds_shop_debt_company.Tables(0).Rows(0)("TransactionHotelPrice")
            'ขายที่ปรับ
            sum_shop_member_ปรับ += ds_shop_member.Tables(0).Rows(0)("") : sum_shop_company_ปรับ += ds_shop_company.Tables(0).Rows(0)("")
            sum_shop_debt_member_ปรับ += ds_shop_debt.Tables(0).Rows(0)("") : sum_shop_debt_company_ปรับ += ds_shop_debt_company.Tables(0).Rows(0)("")

            ' A shop gets rows only when one of the first three totals is non-zero; the last-year
            ' total is not tested, so a shop that sold only in last year's window is left out of
            ' both lists.
            If sum_shop_member <> Nothing Or sum_shop_company <> Nothing Or sum_shop_debt_member <> Nothing Then
                ' ขายปกติ
                With ListView2
                    .Items.Add(ds.Tables(0).Rows(i)("ShopID"))
                    ' ListView2 receives the raw Decimal, which becomes text with no fixed format,
                    ' so 1500 shows as "1500" here but as "1500.00" in ListView4.
                    .Items(.Items.Count - 1).SubItems.Add(sum_shop_member)
                    .Items(.Items.Count - 1).SubItems.Add(sum_shop_company)
                    .Items(.Items.Count - 1).SubItems.Add(sum_shop_debt_member)
                    .Items(.Items.Count - 1).SubItems.Add(sum_shop_debt_company)
                End With

                'ขายที่ปรับ
                With ListView4
                    ' ListView4 mirrors ListView2 row for row, because both are filled under the
                    ' same condition, with every value formatted to two decimals.
                    .Items.Add(ds.Tables(0).Rows(i)("ShopID"))
                    .Items(.Items.Count - 1).SubItems.Add(Format(sum_shop_member_ปรับ, "0.00"))
                    .Items(.Items.Count - 1).SubItems.Add(Format(sum_shop_company_ปรับ, "0.00"))
                    .Items(.Items.Count - 1).SubItems.Add(Format(sum_shop_debt_member_ปรับ, "0.00"))
                    .Items(.Items.Count - 1).SubItems.Add(Format(sum_shop_debt_company_ปรับ, "0.00"))
                End With
            End If
        Next
    End Sub
    ''' <summary>
    ''' Builds one overall row with an empty label at the top of ListView2 and ListView4, using the
    ''' same four-period accumulation and the same non-zero test as the per-shop rows in
    ''' Search_Products.
    ''' </summary>
    Sub ปรับ()
        Dim ds_com, ds_company, ds_debt, ds_debt_company As DataSet
        ' These sums are declared once per call and not inside a loop, so setting them to Nothing
        ' simply starts each at 0.
        Dim sum_member, sum_company, sum_debt_member, sum_debt_company, sum_member_ปรับ, sum_company_ปรับ, sum_debt_member_ปรับ, sum_debt_company_ปรับ As Decimal
        sum_member = Nothing : sum_company = Nothing : sum_debt_member = Nothing : sum_debt_company = Nothing
        sum_member_ปรับ = Nothing : sum_company_ปรับ = Nothing : sum_debt_member_ปรับ = Nothing : sum_debt_company_ปรับ = Nothing

        ds_com = connect("" & DateTimePicker1.Value.Date & "' AND TransactionHotelDate<='" & DateTimePicker2.Value.Date & "'")
        ds_company = connect("" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-" & DateTime.DaysInMonth(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month) & "") & "'")
        ds_debt = connect("" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "'")
        ds_debt_company = connect("" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-dd") & "'")

        'ขายปกติ
        sum_member += ds_com.Tables(0).Rows(0)("TransactionHotelPrice") : sum_company += ds_company.Tables(0).Rows(0)("TransactionHotelPrice")
        sum_debt_member += ds_debt.Tables(0).Rows(0)("TransactionHotelPrice") : sum_debt_company += ds_debt_company.Tables(0).Rows(0)("TransactionHotelPrice")
        'ขายที่ปรับ
        sum_member_ปรับ += ds_com.Tables(0).Rows(0)("") : sum_company_ปรับ += ds_company.Tables(0).Rows(0)("")
        sum_debt_member_ปรับ += ds_debt.Tables(0).Rows(0)("") : sum_debt_company_ปรับ += ds_debt_company.Tables(0).Rows(0)("")

        ds_com = connect("" & DateTimePicker1.Value.Date & "' AND TransactionHotelDate<='" & DateTimePicker2.Value.Date & "'")
        ds_company = connect("" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-" & DateTime.DaysInMonth(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month) & "") & "'")
        ds_debt = connect("" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "'")
        ds_debt_company = connect("" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-dd") & "'")

        'ขายปกติ
        sum_member += ds_com.Tables(0).Rows(0)("TransactionHotelPrice") : sum_company += ds_company.Tables(0).Rows(0)("TransactionHotelPrice")
        sum_debt_member += ds_debt.Tables(0).Rows(0)("TransactionHotelPrice") : sum_debt_company += ds_debt_company.Tables(0).Rows(0)("TransactionHotelPrice")
        'ขายที่ปรับ
        sum_member_ปรับ += ds_com.Tables(0).Rows(0)("") : sum_company_ปรับ += ds_company.Tables(0).Rows(0)("")
        sum_debt_member_ปรับ += ds_debt.Tables(0).Rows(0)("") : sum_debt_company_ปรับ += ds_debt_company.Tables(0).Rows(0)("")

        ' Like the per-shop rows, the row appears only when one of the first three sums is
        ' non-zero; otherwise neither list gets it, and the shop rows start at index 0.
        If sum_member <> Nothing Or sum_company <> Nothing Or sum_debt_member <> Nothing Then
            With ListView2
                .Items.Add("")
                .Items(.Items.Count - 1).SubItems.Add(sum_member)
                .Items(.Items.Count - 1).SubItems.Add(sum_company)
                .Items(.Items.Count - 1).SubItems.Add(sum_debt_member)
                .Items(.Items.Count - 1).SubItems.Add(sum_debt_company)
            End With
            With ListView4
                .Items.Add("")
                ' The values are formatted to two decimals, so Button2_Click can parse them back
                ' with CDec when it totals ListView4.
                .Items(.Items.Count - 1).SubItems.Add(Format(sum_member_ปรับ, "0.00"))
                .Items(.Items.Count - 1).SubItems.Add(Format(sum_company_ปรับ, "0.00"))
                .Items(.Items.Count - 1).SubItems.Add(Format(sum_debt_member_ปรับ, "0.00"))
                .Items(.Items.Count - 1).SubItems.Add(Format(sum_debt_company_ปรับ, "0.00"))
            End With
        End If
    End Sub
    ''' <summary>
    ''' Adds two rows with empty labels to ListView3, each giving one value for each of the four
    ''' periods.
    ''' </summary>
    Sub Search_Debt()
        Dim ds_com, ds_company, ds_debt, ds_debt_company As DataSet
        ds_com = connect("" & DateTimePicker1.Value.Date & "' AND TransactionHotelDate<='" & DateTimePicker2.Value.Date & "'")
        ds_company = connect("" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-" & DateTime.DaysInMonth(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month) & "") & "'")
        ds_debt = connect("" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "'")
        ds_debt_company = connect("" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-dd") & "'")

        With ListView3
            .Items.Add("")
            ' Each value is formatted with two decimals because Button2_Click sums this list with
            ' CDec; the text must parse as a number under the current culture.
            .Items(.Items.Count - 1).SubItems.Add(Format(ds_com.Tables(0).Rows(0)("TransactionHotelPrice"), "0.00"))
            .Items(.Items.Count - 1).SubItems.Add(Format(ds_company.Tables(0).Rows(0)("TransactionHotelPrice"), "0.00"))
            .Items(.Items.Count - 1).SubItems.Add(Format(ds_debt.Tables(0).Rows(0)("TransactionHotelPrice"), "0.00"))
            .Items(.Items.Count - 1).SubItems.Add(Format(ds_debt_company.Tables(0).Rows(0)("TransactionHotelPrice"), "0.00"))
        End With

        ds_com = connect("" & DateTimePicker1.Value.Date & "' AND TransactionHotelDate<='" & DateTimePicker2.Value.Date & "'")
        ds_company = connect("" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-" & DateTime.DaysInMonth(DateTimePicker1.Value.Year, DateTimePicker1.Value.Month) & "") & "'")
        ds_debt = connect("" & Format(DateTimePicker1.Value, "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value, "yyyy-MM-dd") & "'")
        ds_debt_company = connect("" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-1") & "' AND TransactionHotelDate<='" & Format(DateTimePicker1.Value.AddYears(-1), "yyyy-MM-dd") & "'")

        ' The second row uses the same four periods and the same layout as the first.
        With ListView3
            .Items.Add("")
            .Items(.Items.Count - 1).SubItems.Add(Format(ds_com.Tables(0).Rows(0)("TransactionHotelPrice"), "0.00"))
            .Items(.Items.Count - 1).SubItems.Add(Format(ds_company.Tables(0).Rows(0)("TransactionHotelPrice"), "0.00"))
            .Items(.Items.Count - 1).SubItems.Add(Format(ds_debt.Tables(0).Rows(0)("TransactionHotelPrice"), "0.00"))
            .Items(.Items.Count - 1).SubItems.Add(Format(ds_debt_company.Tables(0).Rows(0)("TransactionHotelPrice"), "0.00"))
        End With
    End Sub
    ''' <summary>
    ''' Copies every list into the Report_Room_all table of localdata, one report row per list item
    ''' tagged with a section label, adds total rows for three of the sections, and shows the result
    ''' in a Crystal report.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' txt_date carries the picked range as day/month/year text and is written into each report
        ' row.
        Dim txt_date As String = "" : txt_date = "[ข้อมูลวันที่ " & Format(DateTimePicker1.Value, "dd/MM/yyyy") & " ถึง " & Format(DateTimePicker2.Value, "dd/MM/yyyy")


        ' Clearing first keeps a second print from repeating the rows of the previous one.
        localdata.Report_Room_all.Rows.Clear()

        Dim sum1, sum2, sum3, sum4 As Decimal
        sum1 = Nothing : sum2 = Nothing : sum3 = Nothing : sum4 = Nothing
        sum1 = Nothing : sum2 = Nothing : sum3 = Nothing : sum4 = Nothing
        ' ListView1 and ListView2 rows are copied as text with no total, so the blank cells left
        ' by Search_Room pass through as they are.
        For i As Integer = 0 To ListView1.Items.Count - 1
            localdata.Report_Room_all.AddReport_Room_allRow(txt_date, "ค่าเช่าโรงแรม", ListView1.Items(i).SubItems(0).Text, ListView1.Items(i).SubItems(1).Text, ListView1.Items(i).SubItems(2).Text, ListView1.Items(i).SubItems(3).Text, ListView1.Items(i).SubItems(4).Text)
        Next

        sum1 = Nothing : sum2 = Nothing : sum3 = Nothing : sum4 = Nothing
        For i As Integer = 0 To ListView2.Items.Count - 1
            localdata.Report_Room_all.AddReport_Room_allRow(txt_date, "ยอดขายสินค้า", ListView2.Items(i).SubItems(0).Text, ListView2.Items(i).SubItems(1).Text, ListView2.Items(i).SubItems(2).Text, ListView2.Items(i).SubItems(3).Text, ListView2.Items(i).SubItems(4).Text)
        Next

        sum1 = Nothing : sum2 = Nothing : sum3 = Nothing : sum4 = Nothing
        ' For ListView3, ListView4 and ListView5 each column is also summed, so every cell there
        ' must parse with CDec; the "0" placeholders and the two-decimal values all do.
        For i As Integer = 0 To ListView3.Items.Count - 1
            localdata.Report_Room_all.AddReport_Room_allRow(txt_date, "ยอดขายตามร้านค้า", ListView3.Items(i).SubItems(0).Text, ListView3.Items(i).SubItems(1).Text, ListView3.Items(i).SubItems(2).Text, ListView3.Items(i).SubItems(3).Text, ListView3.Items(i).SubItems(4).Text)
            ' Worked example: two ListView3 rows with "120.00" and "30.50" in column 1 leave sum1
            ' at 150.50, which the total row shows as "150.50".
            sum1 += CDec(ListView3.Items(i).SubItems(1).Text)
            sum2 += CDec(ListView3.Items(i).SubItems(2).Text)
            sum3 += CDec(ListView3.Items(i).SubItems(3).Text)
            sum4 += CDec(ListView3.Items(i).SubItems(4).Text)
            ' The total row is written inside the loop after the last item, so an empty list
            ' produces no total row at all.
            If i = ListView3.Items.Count - 1 Then
                localdata.Report_Room_all.AddReport_Room_allRow(txt_date, "ยอดขายตามร้านค้า", "รวม", Format(sum1, "0.00"), Format(sum2, "0.00"), Format(sum3, "0.00"), Format(sum4, "0.00"))
            End If
        Next
        ' Reset so that ListView4's totals do not include the ListView3 values summed above.
        sum1 = Nothing : sum2 = Nothing : sum3 = Nothing : sum4 = Nothing
        For i As Integer = 0 To ListView4.Items.Count - 1
            localdata.Report_Room_all.AddReport_Room_allRow(txt_date, "ยอดขายตามร้านค้าที่ปรับ", ListView4.Items(i).SubItems(0).Text, ListView4.Items(i).SubItems(1).Text, ListView4.Items(i).SubItems(2).Text, ListView4.Items(i).SubItems(3).Text, ListView4.Items(i).SubItems(4).Text)
            sum1 += CDec(ListView4.Items(i).SubItems(1).Text)
            sum2 += CDec(ListView4.Items(i).SubItems(2).Text)
            sum3 += CDec(ListView4.Items(i).SubItems(3).Text)
            sum4 += CDec(ListView4.Items(i).SubItems(4).Text)
            ' ListView4's totals include the empty-labelled row from ปรับ together with every shop
            ' row.
            If i = ListView4.Items.Count - 1 Then
                localdata.Report_Room_all.AddReport_Room_allRow(txt_date, "ยอดขายตามร้านค้าที่ปรับ", "รวม", Format(sum1, "0.00"), Format(sum2, "0.00"), Format(sum3, "0.00"), Format(sum4, "0.00"))
            End If
        Next

        ' Reset again before ListView5, whose rows are the per-date items built by
        ' Search_Income_Room.
        sum1 = Nothing : sum2 = Nothing : sum3 = Nothing : sum4 = Nothing
        For i As Integer = 0 To ListView5.Items.Count - 1
            localdata.Report_Room_all.AddReport_Room_allRow(txt_date, "ยอดคงค้างอื่นๆทั้งหมด", ListView5.Items(i).SubItems(0).Text, ListView5.Items(i).SubItems(1).Text, ListView5.Items(i).SubItems(2).Text, ListView5.Items(i).SubItems(3).Text, ListView5.Items(i).SubItems(4).Text)
            ' ListView5 cells hold either two-decimal text or the "0" placeholder, both of which
            ' CDec accepts.
            sum1 += CDec(ListView5.Items(i).SubItems(1).Text)
            sum2 += CDec(ListView5.Items(i).SubItems(2).Text)
            sum3 += CDec(ListView5.Items(i).SubItems(3).Text)
            sum4 += CDec(ListView5.Items(i).SubItems(4).Text)
            If i = ListView5.Items.Count - 1 Then
                localdata.Report_Room_all.AddReport_Room_allRow(txt_date, "ยอดคงค้างอื่นๆทั้งหมด", "รวม", Format(sum1, "0.00"), Format(sum2, "0.00"), Format(sum3, "0.00"), Format(sum4, "0.00"))
            End If
        Next

        ' Closing and then showing FrmPrint's default instance leaves one viewer open; once the
        ' closed form is disposed, the next access creates a fresh instance.
        FrmPrint.Close()
        FrmPrint.Show()

        ' The report is bound to the whole localdata DataSet, so it reads the Report_Room_all rows
        ' filled above; binding must come after those rows are added.
        Dim rpt As New CrystalReport_Room_ALL2
        rpt.SetDataSource(localdata)
        FrmPrint.CrystalReportViewer1.ReportSource = rpt
        ' RefreshReport makes the viewer render again with the newly bound data rather than keep
        ' any earlier output.
        FrmPrint.CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub FormReportAll2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    End Sub

End Class
