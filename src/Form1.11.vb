' Builds a one-table DataSet that lays out per-day counts as a grid of 31 rows by ten numeric
' columns, and supplies the form's Dispose override. GetData_QSObyDay creates the columns in a
' fixed order, then copies fields named dayNN_<label> into rows by column index, so the field for
' day NN and a given label lands in the column with that label. The table always gets exactly 31
' rows, days "01" through "31", in that order, whatever the fields hold. Each call builds a fresh
' DataSet, and nothing is cached or shared between calls.
Imports System.Data
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns a new DataSet whose only table has a "Day" text column followed by ten Int32
    ''' columns. Rows run from day 01 first to day 31 last, and columns follow the order added
    ''' below. Values are read from the form's per-day fields at the moment of the call and
    ''' converted into the row's own storage, so later changes to those fields do not show up in a
    ''' DataSet already returned.
    ''' </summary>
    Private Function GetData_QSObyDay() As DataSet

        Dim myDataSet As New DataSet
        ' The table is created without a name, so the steps below reach it by position as
        ' Tables(0) rather than by name.
        Dim myDataTable As New DataTable


        ' Column order is the contract for the rest of the method: every row below writes by
        ' index, so index 0 is "Day" and indexes 1 to 10 follow the order of these Add calls.
        ' Inserting or reordering a column here shifts every r(n) assignment onto a different
        ' column. Day is stored as text rather than a number, so its zero-padded values also sort
        ' in day order when compared as strings.
        myDataTable.Columns.Add("Day", Type.GetType("System.String"))
        ' An Int32 column makes the DataRow convert each assigned field value to a 32-bit integer.
        ' A value that cannot be converted makes the assignment throw before Rows.Add runs for
        ' that row.
        myDataTable.Columns.Add("160m", Type.GetType("System.Int32"))
        myDataTable.Columns.Add("80m", Type.GetType("System.Int32"))
        myDataTable.Columns.Add("40m", Type.GetType("System.Int32"))
        myDataTable.Columns.Add("30m", Type.GetType("System.Int32"))
        myDataTable.Columns.Add("20m", Type.GetType("System.Int32"))
        myDataTable.Columns.Add("17m", Type.GetType("System.Int32"))
        myDataTable.Columns.Add("15m", Type.GetType("System.Int32"))
        myDataTable.Columns.Add("12m", Type.GetType("System.Int32"))
        myDataTable.Columns.Add("10m", Type.GetType("System.Int32"))
        myDataTable.Columns.Add("6m", Type.GetType("System.Int32"))

        ' After this Add the table is the set's only table, so Tables(0) in every block below
        ' refers to myDataTable.
        myDataSet.Tables.Add(myDataTable)

        ' One row variable is reused throughout. Each block gets a fresh detached row from NewRow,
        ' fills all eleven cells, then attaches it with Rows.Add before the variable is pointed at
        ' the next new row.
        Dim r As DataRow

        ' NewRow creates a row with the table's schema but does not place it in the table. It only
        ' becomes part of the result once Rows.Add runs at the end of the block.
        r = myDataSet.Tables(0).NewRow
        ' The day label is a two-digit string typed into each block and is not checked against the
        ' fields read below. When editing, keep each block's label and its dayNN fields in step.
        r(0) = "01"
        r(1) = day01_160
        r(2) = day01_80
        r(3) = day01_40
        r(4) = day01_30
        r(5) = day01_20
        r(6) = day01_17
        r(7) = day01_15
        r(8) = day01_12
        r(9) = day01_10
        r(10) = day01_6
        ' Rows are added in source order, so this row for day 01 is row 0 of the table, and day NN
        ' ends up at row index NN minus one.
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "02"
        r(1) = day02_160
        r(2) = day02_80
        r(3) = day02_40
        r(4) = day02_30
        r(5) = day02_20
        r(6) = day02_17
        r(7) = day02_15
        r(8) = day02_12
        r(9) = day02_10
        r(10) = day02_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "03"
        r(1) = day03_160
        r(2) = day03_80
        r(3) = day03_40
        r(4) = day03_30
        r(5) = day03_20
        r(6) = day03_17
        r(7) = day03_15
        r(8) = day03_12
        r(9) = day03_10
        r(10) = day03_6
        myDataSet.Tables(0).Rows.Add(r)


        r = myDataSet.Tables(0).NewRow
        r(0) = "04"
        r(1) = day04_160
        r(2) = day04_80
        r(3) = day04_40
        r(4) = day04_30
        r(5) = day04_20
        r(6) = day04_17
        r(7) = day04_15
        r(8) = day04_12
        r(9) = day04_10
        r(10) = day04_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "05"
        r(1) = day05_160
        r(2) = day05_80
        r(3) = day05_40
        r(4) = day05_30
        r(5) = day05_20
        r(6) = day05_17
        r(7) = day05_15
        r(8) = day05_12
        r(9) = day05_10
        r(10) = day05_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "06"
        r(1) = day06_160
        r(2) = day06_80
        r(3) = day06_40
        r(4) = day06_30
        r(5) = day06_20
        r(6) = day06_17
        r(7) = day06_15
        r(8) = day06_12
        r(9) = day06_10
        r(10) = day06_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        ' Worked example of the mapping: r(5) is the fifth numeric column, "20m", so row index 6
        ' (day 07) holds day07_20 under "20m", and r(10) puts day07_6 under "6m".
        r(0) = "07"
        r(1) = day07_160
        r(2) = day07_80
        r(3) = day07_40
        r(4) = day07_30
        r(5) = day07_20
        r(6) = day07_17
        r(7) = day07_15
        r(8) = day07_12
        r(9) = day07_10
        r(10) = day07_6
        myDataSet.Tables(0).Rows.Add(r)


        r = myDataSet.Tables(0).NewRow
        r(0) = "08"
        r(1) = day08_160
        r(2) = day08_80
        r(3) = day08_40
        r(4) = day08_30
        r(5) = day08_20
        r(6) = day08_17
        r(7) = day08_15
        r(8) = day08_12
        r(9) = day08_10
        r(10) = day08_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "09"
        r(1) = day09_160
        r(2) = day09_80
        r(3) = day09_40
        r(4) = day09_30
        r(5) = day09_20
        r(6) = day09_17
        r(7) = day09_15
        r(8) = day09_12
        r(9) = day09_10
        r(10) = day09_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "10"
        r(1) = day10_160
        r(2) = day10_80
        r(3) = day10_40
        r(4) = day10_30
        r(5) = day10_20
        r(6) = day10_17
        r(7) = day10_15
        r(8) = day10_12
        r(9) = day10_10
        r(10) = day10_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "11"
        r(1) = day11_160
        r(2) = day11_80
        r(3) = day11_40
        r(4) = day11_30
        r(5) = day11_20
        r(6) = day11_17
        r(7) = day11_15
        r(8) = day11_12
        r(9) = day11_10
        r(10) = day11_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "12"
        r(1) = day12_160
        r(2) = day12_80
        r(3) = day12_40
        r(4) = day12_30
        r(5) = day12_20
        r(6) = day12_17
        r(7) = day12_15
        r(8) = day12_12
        r(9) = day12_10
        r(10) = day12_6
        myDataSet.Tables(0).Rows.Add(r)


        r = myDataSet.Tables(0).NewRow
        r(0) = "13"
        r(1) = day13_160
        r(2) = day13_80
        r(3) = day13_40
        r(4) = day13_30
        r(5) = day13_20
        r(6) = day13_17
        r(7) = day13_15
        r(8) = day13_12
        r(9) = day13_10
        r(10) = day13_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "14"
        r(1) = day14_160
        r(2) = day14_80
        r(3) = day14_40
        r(4) = day14_30
        r(5) = day14_20
        r(6) = day14_17
        r(7) = day14_15
        r(8) = day14_12
        r(9) = day14_10
        r(10) = day14_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "15"
        r(1) = day15_160
        r(2) = day15_80
        r(3) = day15_40
        r(4) = day15_30
        r(5) = day15_20
        r(6) = day15_17
        r(7) = day15_15
        r(8) = day15_12
        r(9) = day15_10
        r(10) = day15_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "16"
        r(1) = day16_160
        r(2) = day16_80
        r(3) = day16_40
        r(4) = day16_30
        r(5) = day16_20
        r(6) = day16_17
        r(7) = day16_15
        r(8) = day16_12
        r(9) = day16_10
        r(10) = day16_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "17"
        r(1) = day17_160
        r(2) = day17_80
        r(3) = day17_40
        r(4) = day17_30
        r(5) = day17_20
        r(6) = day17_17
        r(7) = day17_15
        r(8) = day17_12
        r(9) = day17_10
        r(10) = day17_6
        myDataSet.Tables(0).Rows.Add(r)


        r = myDataSet.Tables(0).NewRow
        r(0) = "18"
        r(1) = day18_160
        r(2) = day18_80
        r(3) = day18_40
        r(4) = day18_30
        r(5) = day18_20
        r(6) = day18_17
        r(7) = day18_15
        r(8) = day18_12
        r(9) = day18_10
        r(10) = day18_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "19"
        r(1) = day19_160
        r(2) = day19_80
        r(3) = day19_40
        r(4) = day19_30
        r(5) = day19_20
        r(6) = day19_17
        r(7) = day19_15
        r(8) = day19_12
        r(9) = day19_10
        r(10) = day19_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "20"
        r(1) = day20_160
        r(2) = day20_80
        r(3) = day20_40
        r(4) = day20_30
        r(5) = day20_20
        r(6) = day20_17
        r(7) = day20_15
        r(8) = day20_12
        r(9) = day20_10
        r(10) = day20_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "21"
        r(1) = day21_160
        r(2) = day21_80
        r(3) = day21_40
        r(4) = day21_30
        r(5) = day21_20
        r(6) = day21_17
        r(7) = day21_15
        r(8) = day21_12
        r(9) = day21_10
        r(10) = day21_6
        myDataSet.Tables(0).Rows.Add(r)


        r = myDataSet.Tables(0).NewRow
        r(0) = "22"
        r(1) = day22_160
        r(2) = day22_80
        r(3) = day22_40
        r(4) = day22_30
        r(5) = day22_20
        r(6) = day22_17
        r(7) = day22_15
        r(8) = day22_12
        r(9) = day22_10
        r(10) = day22_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "23"
        r(1) = day23_160
        r(2) = day23_80
        r(3) = day23_40
        r(4) = day23_30
        r(5) = day23_20
        r(6) = day23_17
        r(7) = day23_15
        r(8) = day23_12
        r(9) = day23_10
        r(10) = day23_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "24"
        r(1) = day24_160
        r(2) = day24_80
        r(3) = day24_40
        r(4) = day24_30
        r(5) = day24_20
        r(6) = day24_17
        r(7) = day24_15
        r(8) = day24_12
        r(9) = day24_10
        r(10) = day24_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "25"
        r(1) = day25_160
        r(2) = day25_80
        r(3) = day25_40
        r(4) = day25_30
        r(5) = day25_20
        r(6) = day25_17
        r(7) = day25_15
        r(8) = day25_12
        r(9) = day25_10
        r(10) = day25_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "26"
        r(1) = day26_160
        r(2) = day26_80
        r(3) = day26_40
        r(4) = day26_30
        r(5) = day26_20
        r(6) = day26_17
        r(7) = day26_15
        r(8) = day26_12
        r(9) = day26_10
        r(10) = day26_6
        myDataSet.Tables(0).Rows.Add(r)


        r = myDataSet.Tables(0).NewRow
        r(0) = "27"
        r(1) = day27_160
        r(2) = day27_80
        r(3) = day27_40
        r(4) = day27_30
        r(5) = day27_20
        r(6) = day27_17
        r(7) = day27_15
        r(8) = day27_12
        r(9) = day27_10
        r(10) = day27_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "28"
        r(1) = day28_160
        r(2) = day28_80
        r(3) = day28_40
        r(4) = day28_30
        r(5) = day28_20
        r(6) = day28_17
        r(7) = day28_15
        r(8) = day28_12
        r(9) = day28_10
        r(10) = day28_6
        myDataSet.Tables(0).Rows.Add(r)

        ' Rows for days 29, 30 and 31 are added unconditionally, like all the others, so the table
        ' always has 31 rows. For shorter months these rows still carry whatever the matching
        ' fields hold.
        r = myDataSet.Tables(0).NewRow
        r(0) = "29"
        r(1) = day29_160
        r(2) = day29_80
        r(3) = day29_40
        r(4) = day29_30
        r(5) = day29_20
        r(6) = day29_17
        r(7) = day29_15
        r(8) = day29_12
        r(9) = day29_10
        r(10) = day29_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "30"
        r(1) = day30_160
        r(2) = day30_80
        r(3) = day30_40
        r(4) = day30_30
        r(5) = day30_20
        r(6) = day30_17
        r(7) = day30_15
        r(8) = day30_12
        r(9) = day30_10
        r(10) = day30_6
        myDataSet.Tables(0).Rows.Add(r)

        r = myDataSet.Tables(0).NewRow
        r(0) = "31"
        r(1) = day31_160
        r(2) = day31_80
        r(3) = day31_40
        r(4) = day31_30
        r(5) = day31_20
        r(6) = day31_17
        r(7) = day31_15
        r(8) = day31_12
        r(9) = day31_10
        r(10) = day31_6
        myDataSet.Tables(0).Rows.Add(r)

        ' The caller gets the DataSet itself with all 31 rows attached. No AcceptChanges call is
        ' made, so every row keeps the Added row state.
        Return myDataSet


    End Function

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer container is released only on an explicit dispose. When disposing is False,
        ' the managed components are left alone.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This call sits in Finally so the base form releases its own resources even if
            ' disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
