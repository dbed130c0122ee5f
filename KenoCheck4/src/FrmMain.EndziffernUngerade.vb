' Counts how often each odd value from 1 to 69 occurs in rows 3 through 22 of columns 1 to
' ZiehungenAnzeigeCount of ZiehungenArrAnzeige, and shows the 35 tallies in ChartStat as one
' single-point series per value, with GridStat hidden. Work runs in two phases: nested loops first
' fill one local counter per odd value, then a With block rebuilds the chart. That rebuild clears
' the chart's areas and series, adds one new chart area, and then adds, styles, renames and fills
' the series one after another. ZiehungenArrAnzeige and ZiehungenAnzeigeCount are shared form
' state that must be filled before this runs; the method only reads them. Each call clears the
' series and chart areas ChartStat held before and builds them anew, so repeated calls leave 35
' series rather than piling more on top.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form
#Region "Statistik"

    ''' <summary>
    ''' Builds the odd-value frequency chart from the current display data; it returns nothing and
    ''' its only effects are on GridStat and ChartStat.
    ''' </summary>
    Private Sub Statistik_Endziffern_Ungerade()
        ' The chart and the grid take turns in the same place, so the grid is hidden before the
        ' chart is shown and filled.
        GridStat.Visible = False
        ChartStat.Visible = True

        ' k walks the columns of ZiehungenArrAnzeige (the second index) and kk walks the rows (the
        ' first index).
        Dim k As Integer
        Dim kk As Integer
        ' Each counter is a local Integer that Visual Basic sets to 0 on every call, so tallies
        ' never carry over from an earlier call; there is one counter for each odd value from 1 to
        ' 69, 35 in all.
        Dim ungerade1 As Integer
        Dim ungerade3 As Integer
        Dim ungerade5 As Integer
        Dim ungerade7 As Integer
        Dim ungerade9 As Integer
        Dim ungerade11 As Integer
        Dim ungerade13 As Integer
        Dim ungerade15 As Integer
        Dim ungerade17 As Integer
        Dim ungerade19 As Integer
        Dim ungerade21 As Integer
        Dim ungerade23 As Integer
        Dim ungerade25 As Integer
        Dim ungerade27 As Integer
        Dim ungerade29 As Integer
        Dim ungerade31 As Integer
        Dim ungerade33 As Integer
        Dim ungerade35 As Integer
        Dim ungerade37 As Integer
        Dim ungerade39 As Integer
        Dim ungerade41 As Integer
        Dim ungerade43 As Integer
        Dim ungerade45 As Integer
        Dim ungerade47 As Integer
        Dim ungerade49 As Integer
        Dim ungerade51 As Integer
        Dim ungerade53 As Integer
        Dim ungerade55 As Integer
        Dim ungerade57 As Integer
        Dim ungerade59 As Integer
        Dim ungerade61 As Integer
        Dim ungerade63 As Integer
        Dim ungerade65 As Integer
        Dim ungerade67 As Integer
        Dim ungerade69 As Integer

        ' Columns run from 1 to ZiehungenAnzeigeCount inclusive; if that count is 0 or negative
        ' the loop body never runs, every counter stays 0, and the chart below still shows 35
        ' series with the value 0.
        For k = 1 To ZiehungenAnzeigeCount
            ' Only rows 3 to 22 inclusive are read, 20 cells per column, so anything held in rows
            ' below 3 or above 22 never enters the tally.
            For kk = 3 To 22
                ' Every If in this block tests the same cell against a different odd constant, so
                ' at most one counter rises per cell. Even values, 0, negatives and values above
                ' 69 match none and are skipped. A value that appears twice in one column is
                ' counted twice, so the totals count cells, not columns. Example: if column 1
                ' holds 7 at row 5 and 70 at row 6, ungerade7 rises by one and row 6 adds nothing.
                If ZiehungenArrAnzeige(kk, k) = 1 Then
                    ungerade1 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 3 Then
                    ungerade3 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 5 Then
                    ungerade5 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 7 Then
                    ungerade7 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 9 Then
                    ungerade9 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 11 Then
                    ungerade11 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 13 Then
                    ungerade13 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 15 Then
                    ungerade15 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 17 Then
                    ungerade17 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 19 Then
                    ungerade19 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 21 Then
                    ungerade21 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 23 Then
                    ungerade23 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 25 Then
                    ungerade25 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 27 Then
                    ungerade27 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 29 Then
                    ungerade29 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 31 Then
                    ungerade31 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 33 Then
                    ungerade33 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 35 Then
                    ungerade35 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 37 Then
                    ungerade37 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 39 Then
                    ungerade39 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 41 Then
                    ungerade41 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 43 Then
                    ungerade43 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 45 Then
                    ungerade45 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 47 Then
                    ungerade47 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 49 Then
                    ungerade49 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 51 Then
                    ungerade51 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 53 Then
                    ungerade53 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 55 Then
                    ungerade55 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 57 Then
                    ungerade57 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 59 Then
                    ungerade59 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 61 Then
                    ungerade61 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 63 Then
                    ungerade63 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 65 Then
                    ungerade65 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 67 Then
                    ungerade67 += 1
                End If
                If ZiehungenArrAnzeige(kk, k) = 69 Then
                    ' Last of the 35 tests; a value of 69 is the highest one that is counted.
                    ungerade69 += 1
                End If
            Next
        Next


        ChartStat.Series.Add("Endzahl ungerade1")
        ChartStat.Series.Add("Endzahl ungerade3")
        ChartStat.Series.Add("Endzahl ungerade5")
        ChartStat.Series.Add("Endzahl ungerade7")
        ChartStat.Series.Add("Endzahl ungerade9")
        ChartStat.Series.Add("Endzahl ungerade11")

        ChartStat.Series.Add("Endzahl ungerade13")
        ChartStat.Series.Add("Endzahl ungerade15")
        ChartStat.Series.Add("Endzahl ungerade17")
        ChartStat.Series.Add("Endzahl ungerade19")
        ChartStat.Series.Add("Endzahl ungerade21")
        ChartStat.Series.Add("Endzahl ungerade23")

        ChartStat.Series.Add("Endzahl ungerade25")
        ChartStat.Series.Add("Endzahl ungerade27")
        ChartStat.Series.Add("Endzahl ungerade29")
        ChartStat.Series.Add("Endzahl ungerade31")
        ChartStat.Series.Add("Endzahl ungerade33")
        ChartStat.Series.Add("Endzahl ungerade35")

        ChartStat.Series.Add("Endzahl ungerade37")
        ChartStat.Series.Add("Endzahl ungerade39")
        ChartStat.Series.Add("Endzahl ungerade41")
        ChartStat.Series.Add("Endzahl ungerade43")
        ChartStat.Series.Add("Endzahl ungerade45")
        ChartStat.Series.Add("Endzahl ungerade47")

        ChartStat.Series.Add("Endzahl ungerade49")
        ChartStat.Series.Add("Endzahl ungerade51")
        ChartStat.Series.Add("Endzahl ungerade53")
        ChartStat.Series.Add("Endzahl ungerade55")
        ChartStat.Series.Add("Endzahl ungerade57")
        ChartStat.Series.Add("Endzahl ungerade59")

        ChartStat.Series.Add("Endzahl ungerade61")
        ChartStat.Series.Add("Endzahl ungerade63")
        ChartStat.Series.Add("Endzahl ungerade65")
        ChartStat.Series.Add("Endzahl ungerade67")
        ChartStat.Series.Add("Endzahl ungerade69")

        ' The new area replaces every chart area once ChartAreas is cleared below. Its X axis uses
        ' an interval of 100, while the points are placed at x = 3 up to x = 105, so that whole
        ' span covers little more than one interval.
        Dim ChartAreaA As System.Windows.Forms.DataVisualization.Charting.ChartArea
        ChartAreaA = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        ChartAreaA.AxisX.Interval = 100
        ' This series is created without a name; the code below finds it again as "Series1", so
        ' that lookup depends on that being the name the series gets when it is added.
        Dim Series As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series

        ' One width shared by all 35 series; changing it here changes the line thickness of every
        ' series at once.
        Dim Width As Integer = 10
        With ChartStat
            ' With no palette the chart assigns no automatic colors, so the red BorderColor set
            ' for each series below is the color it is drawn with.
            .Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.None
            ' Clearing the areas first means ChartAreaA, added a few lines below, is the only area
            ' the series can be drawn in.
            .ChartAreas.Clear()
            ' Clearing the series here is what makes the index lookups below line up: after it,
            ' the series added next sits at index 0 and each later Add takes the next index up to
            ' 34.
            .Series.Clear()
            .AlignDataPointsByAxisLabel()
            ' The unnamed series becomes index 0 and carries the tally for the odd value 1.
            .Series.Add(Series)

            ' Styling is done by name first; this must happen before the rename a few lines down,
            ' because after it "Series1" no longer refers to this series.
            .Series.Item("Series1").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series1").BorderColor = Color.Red
            .Series.Item(0).BorderWidth = Width
            ' The area is added after the first series; the series still draws in it because it is
            ' the only area left after the clear above.
            .ChartAreas.Add(ChartAreaA)
            ' The rename puts the count into the series name, which the chart legend shows; for
            ' example ungerade1 = 42 gives "Endzahl ungerade 1: 42". After this line the series
            ' can only be reached by index or by this new name.
            .Series.Item(0).Name = "Endzahl ungerade 1: " & ungerade1
            ' Each series holds exactly one point. The X position follows x = 3 × (v + 1) / 2 for
            ' odd value v, so v = 1 gives 3, v = 3 gives 6, and v = 69 gives 105; series index i
            ' carries v = 2i + 1 at x = 3(i + 1).
            .Series.Item(0).Points.AddXY(3, ungerade1)
            ' Assigning an Integer to these string properties relies on implicit conversion, so a
            ' count of 17 becomes the text "17".
            .Series.Item(0).AxisLabel = ungerade1
            ' The point label shows the raw count next to the point, matching the number in the
            ' series name.
            .Series.Item(0).Label = ungerade1


            ' Same pattern for the value 3: Add by name puts "Series2" at index 1. The name
            ' lookups and the index lookups reach the same series only because this is the series
            ' just added and no other series carries the name "Series2".
            .Series.Add("Series2")
            .Series.Item("Series2").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series2").BorderColor = Color.Red
            .Series.Item(1).BorderWidth = Width
            ' Names stay unique even when two counts are equal, because the odd value is part of
            ' the text: a count of 5 for both 3 and 5 gives "Endzahl ungerade 3: 5" and "Endzahl
            ' ungerade 5: 5". The collection needs unique names for the later Add calls to
            ' succeed.
            .Series.Item(1).Name = "Endzahl ungerade 3: " & ungerade3
            ' The X position steps by 3 per series, here 6 for the value 3, so the bars stand in
            ' the same order as the odd values.
            .Series.Item(1).Points.AddXY(6, ungerade3)
            .Series.Item(1).AxisLabel = ungerade3
            .Series.Item(1).Label = ungerade3


            .Series.Add("Series3")
            .Series.Item("Series3").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series3").BorderColor = Color.Red
            .Series.Item(2).BorderWidth = Width
            .Series.Item(2).Name = "Endzahl ungerade 5: " & ungerade5
            .Series.Item(2).Points.AddXY(9, ungerade5)
            .Series.Item(2).AxisLabel = ungerade5
            .Series.Item(2).Label = ungerade5


            .Series.Add("Series4")
            .Series.Item("Series4").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series4").BorderColor = Color.Red
            .Series.Item(3).BorderWidth = Width
            .Series.Item(3).Name = "Endzahl ungerade 7: " & ungerade7
            .Series.Item(3).Points.AddXY(12, ungerade7)
            .Series.Item(3).AxisLabel = ungerade7
            .Series.Item(3).Label = ungerade7


            .Series.Add("Series5")
            .Series.Item("Series5").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series5").BorderColor = Color.Red
            .Series.Item(4).BorderWidth = Width
            .Series.Item(4).Name = "Endzahl ungerade 9: " & ungerade9
            .Series.Item(4).Points.AddXY(15, ungerade9)
            .Series.Item(4).AxisLabel = ungerade9
            .Series.Item(4).Label = ungerade9


            .Series.Add("Series6")
            .Series.Item("Series6").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series6").BorderColor = Color.Red
            .Series.Item(5).BorderWidth = Width
            .Series.Item(5).Name = "Endzahl ungerade 11: " & ungerade11
            ' Index 5 holds the value 11 at x = 18, which is 3 × (11 + 1) / 2.
            .Series.Item(5).Points.AddXY(18, ungerade11)
            .Series.Item(5).AxisLabel = ungerade11
            .Series.Item(5).Label = ungerade11


            .Series.Add("Series7")
            .Series.Item("Series7").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series7").BorderColor = Color.Red
            .Series.Item(6).BorderWidth = Width
            .Series.Item(6).Name = "Endzahl ungerade 13: " & ungerade13
            .Series.Item(6).Points.AddXY(21, ungerade13)
            .Series.Item(6).AxisLabel = ungerade13
            .Series.Item(6).Label = ungerade13

            .Series.Add("Series8")
            .Series.Item("Series8").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series8").BorderColor = Color.Red
            .Series.Item(7).BorderWidth = Width
            .Series.Item(7).Name = "Endzahl ungerade 15: " & ungerade15
            .Series.Item(7).Points.AddXY(24, ungerade15)
            .Series.Item(7).AxisLabel = ungerade15
            .Series.Item(7).Label = ungerade15


            .Series.Add("Series9")
            .Series.Item("Series9").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series9").BorderColor = Color.Red
            .Series.Item(8).BorderWidth = Width
            .Series.Item(8).Name = "Endzahl ungerade 17: " & ungerade17
            .Series.Item(8).Points.AddXY(27, ungerade17)
            .Series.Item(8).AxisLabel = ungerade17
            .Series.Item(8).Label = ungerade17

            .Series.Add("Series10")
            .Series.Item("Series10").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series10").BorderColor = Color.Red
            .Series.Item(9).BorderWidth = Width
            .Series.Item(9).Name = "Endzahl ungerade 19: " & ungerade19
            ' Index 9 holds the value 19 at x = 30; the same formula places every block between
            ' here and the end.
            .Series.Item(9).Points.AddXY(30, ungerade19)
            .Series.Item(9).AxisLabel = ungerade19
            .Series.Item(9).Label = ungerade19


            .Series.Add("Series11")
            .Series.Item("Series11").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series11").BorderColor = Color.Red
            .Series.Item(10).BorderWidth = Width
            .Series.Item(10).Name = "Endzahl ungerade 21: " & ungerade21
            .Series.Item(10).Points.AddXY(33, ungerade21)
            .Series.Item(10).AxisLabel = ungerade21
            .Series.Item(10).Label = ungerade21


            .Series.Add("Series12")
            .Series.Item("Series12").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series12").BorderColor = Color.Red
            .Series.Item(11).BorderWidth = Width
            .Series.Item(11).Name = "Endzahl ungerade 23: " & ungerade23
            .Series.Item(11).Points.AddXY(36, ungerade23)
            .Series.Item(11).AxisLabel = ungerade23
            .Series.Item(11).Label = ungerade23


            .Series.Add("Series13")
            .Series.Item("Series13").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series13").BorderColor = Color.Red
            .Series.Item(12).BorderWidth = Width
            .Series.Item(12).Name = "Endzahl ungerade 25: " & ungerade25
            .Series.Item(12).Points.AddXY(39, ungerade25)
            .Series.Item(12).AxisLabel = ungerade25
            .Series.Item(12).Label = ungerade25


            .Series.Add("Series14")
            .Series.Item("Series14").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series14").BorderColor = Color.Red
            .Series.Item(13).BorderWidth = Width
            .Series.Item(13).Name = "Endzahl ungerade 27: " & ungerade27
            .Series.Item(13).Points.AddXY(42, ungerade27)
            .Series.Item(13).AxisLabel = ungerade27
            .Series.Item(13).Label = ungerade27


            .Series.Add("Series15")
            .Series.Item("Series15").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series15").BorderColor = Color.Red
            .Series.Item(14).BorderWidth = Width
            .Series.Item(14).Name = "Endzahl ungerade 29: " & ungerade29
            .Series.Item(14).Points.AddXY(45, ungerade29)
            .Series.Item(14).AxisLabel = ungerade29
            .Series.Item(14).Label = ungerade29

            .Series.Add("Series16")
            .Series.Item("Series16").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series16").BorderColor = Color.Red
            .Series.Item(15).BorderWidth = Width
            .Series.Item(15).Name = "Endzahl ungerade 31: " & ungerade31
            ' Index 15 holds the value 31 at x = 48, about halfway along the X range.
            .Series.Item(15).Points.AddXY(48, ungerade31)
            .Series.Item(15).AxisLabel = ungerade31
            .Series.Item(15).Label = ungerade31


            .Series.Add("Series17")
            .Series.Item("Series17").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series17").BorderColor = Color.Red
            .Series.Item(16).BorderWidth = Width
            .Series.Item(16).Name = "Endzahl ungerade 33: " & ungerade33
            .Series.Item(16).Points.AddXY(51, ungerade33)
            .Series.Item(16).AxisLabel = ungerade33
            .Series.Item(16).Label = ungerade33


            .Series.Add("Series18")
            .Series.Item("Series18").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series18").BorderColor = Color.Red
            .Series.Item(17).BorderWidth = Width
            .Series.Item(17).Name = "Endzahl ungerade 35: " & ungerade35
            .Series.Item(17).Points.AddXY(54, ungerade35)
            .Series.Item(17).AxisLabel = ungerade35
            .Series.Item(17).Label = ungerade35


            .Series.Add("Series19")
            .Series.Item("Series19").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series19").BorderColor = Color.Red
            .Series.Item(18).BorderWidth = Width
            .Series.Item(18).Name = "Endzahl ungerade 37: " & ungerade37
            .Series.Item(18).Points.AddXY(57, ungerade37)
            .Series.Item(18).AxisLabel = ungerade37
            .Series.Item(18).Label = ungerade37

            .Series.Add("Series20")
            .Series.Item("Series20").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series20").BorderColor = Color.Red
            .Series.Item(19).BorderWidth = Width
            .Series.Item(19).Name = "Endzahl ungerade 39: " & ungerade39
            .Series.Item(19).Points.AddXY(60, ungerade39)
            .Series.Item(19).AxisLabel = ungerade39
            .Series.Item(19).Label = ungerade39


            .Series.Add("Series21")
            .Series.Item("Series21").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series21").BorderColor = Color.Red
            .Series.Item(20).BorderWidth = Width
            .Series.Item(20).Name = "Endzahl ungerade 41: " & ungerade41
            .Series.Item(20).Points.AddXY(63, ungerade41)
            .Series.Item(20).AxisLabel = ungerade41
            .Series.Item(20).Label = ungerade41


            .Series.Add("Series22")
            .Series.Item("Series22").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series22").BorderColor = Color.Red
            .Series.Item(21).BorderWidth = Width
            .Series.Item(21).Name = "Endzahl ungerade 43: " & ungerade43
            .Series.Item(21).Points.AddXY(66, ungerade43)
            .Series.Item(21).AxisLabel = ungerade43
            .Series.Item(21).Label = ungerade43


            .Series.Add("Series23")
            .Series.Item("Series23").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series23").BorderColor = Color.Red
            .Series.Item(22).BorderWidth = Width
            .Series.Item(22).Name = "Endzahl ungerade 45: " & ungerade45
            .Series.Item(22).Points.AddXY(69, ungerade45)
            .Series.Item(22).AxisLabel = ungerade45
            .Series.Item(22).Label = ungerade45


            .Series.Add("Series24")
            .Series.Item("Series24").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series24").BorderColor = Color.Red
            .Series.Item(23).BorderWidth = Width
            .Series.Item(23).Name = "Endzahl ungerade 47: " & ungerade47
            .Series.Item(23).Points.AddXY(72, ungerade47)
            .Series.Item(23).AxisLabel = ungerade47
            .Series.Item(23).Label = ungerade47

            .Series.Add("Series25")
            .Series.Item("Series25").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series25").BorderColor = Color.Red
            .Series.Item(24).BorderWidth = Width
            .Series.Item(24).Name = "Endzahl ungerade 49: " & ungerade49
            ' Index 24 holds the value 49 at x = 75.
            .Series.Item(24).Points.AddXY(75, ungerade49)
            .Series.Item(24).AxisLabel = ungerade49
            .Series.Item(24).Label = ungerade49


            .Series.Add("Series26")
            .Series.Item("Series26").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series26").BorderColor = Color.Red
            .Series.Item(25).BorderWidth = Width
            ' After this rename the name "Series26" is free again, which the block for the value
            ' 61 depends on when it adds a series under that same name.
            .Series.Item(25).Name = "Endzahl ungerade 51: " & ungerade51
            .Series.Item(25).Points.AddXY(78, ungerade51)
            .Series.Item(25).AxisLabel = ungerade51
            .Series.Item(25).Label = ungerade51

            .Series.Add("Series27")
            .Series.Item("Series27").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series27").BorderColor = Color.Red
            .Series.Item(26).BorderWidth = Width
            .Series.Item(26).Name = "Endzahl ungerade 53: " & ungerade53
            .Series.Item(26).Points.AddXY(81, ungerade53)
            .Series.Item(26).AxisLabel = ungerade53
            .Series.Item(26).Label = ungerade53


            .Series.Add("Series28")
            .Series.Item("Series28").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series28").BorderColor = Color.Red
            .Series.Item(27).BorderWidth = Width
            .Series.Item(27).Name = "Endzahl ungerade 55: " & ungerade55
            .Series.Item(27).Points.AddXY(84, ungerade55)
            .Series.Item(27).AxisLabel = ungerade55
            .Series.Item(27).Label = ungerade55


            .Series.Add("Series29")
            .Series.Item("Series29").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series29").BorderColor = Color.Red
            .Series.Item(28).BorderWidth = Width
            .Series.Item(28).Name = "Endzahl ungerade 57: " & ungerade57
            .Series.Item(28).Points.AddXY(87, ungerade57)
            .Series.Item(28).AxisLabel = ungerade57
            .Series.Item(28).Label = ungerade57


            .Series.Add("Series30")
            .Series.Item("Series30").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series30").BorderColor = Color.Red
            .Series.Item(29).BorderWidth = Width
            .Series.Item(29).Name = "Endzahl ungerade 59: " & ungerade59
            .Series.Item(29).Points.AddXY(90, ungerade59)
            .Series.Item(29).AxisLabel = ungerade59
            .Series.Item(29).Label = ungerade59

            ' The name "Series26" can be used again because the earlier series of that name was
            ' renamed for the value 51. Add therefore succeeds, and the name lookups on the next
            ' lines find only this new series at index 30, which carries the value 61 at x = 93.
            .Series.Add("Series26")
            .Series.Item("Series26").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series26").BorderColor = Color.Red
            .Series.Item(30).BorderWidth = Width
            .Series.Item(30).Name = "Endzahl ungerade 61: " & ungerade61
            .Series.Item(30).Points.AddXY(93, ungerade61)
            .Series.Item(30).AxisLabel = ungerade61
            .Series.Item(30).Label = ungerade61


            ' Same reuse for "Series27", freed by the rename for the value 53; this series sits at
            ' index 31 and carries the value 63.
            .Series.Add("Series27")
            .Series.Item("Series27").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series27").BorderColor = Color.Red
            .Series.Item(31).BorderWidth = Width
            .Series.Item(31).Name = "Endzahl ungerade 63: " & ungerade63
            .Series.Item(31).Points.AddXY(96, ungerade63)
            .Series.Item(31).AxisLabel = ungerade63
            .Series.Item(31).Label = ungerade63

            ' "Series28" is free after the rename for the value 55; index 32 carries the value 65
            ' at x = 99.
            .Series.Add("Series28")
            .Series.Item("Series28").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series28").BorderColor = Color.Red
            .Series.Item(32).BorderWidth = Width
            .Series.Item(32).Name = "Endzahl ungerade 65: " & ungerade65
            .Series.Item(32).Points.AddXY(99, ungerade65)
            .Series.Item(32).AxisLabel = ungerade65
            .Series.Item(32).Label = ungerade65

            ' "Series29" is free after the rename for the value 57; index 33 carries the value 67
            ' at x = 102.
            .Series.Add("Series29")
            .Series.Item("Series29").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series29").BorderColor = Color.Red
            .Series.Item(33).BorderWidth = Width
            .Series.Item(33).Name = "Endzahl ungerade 67: " & ungerade67
            .Series.Item(33).Points.AddXY(102, ungerade67)
            .Series.Item(33).AxisLabel = ungerade67
            .Series.Item(33).Label = ungerade67

            ' "Series30" is free after the rename for the value 59; index 34 is the last of the 35
            ' series and carries the value 69.
            .Series.Add("Series30")
            .Series.Item("Series30").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series.Item("Series30").BorderColor = Color.Red
            .Series.Item(34).BorderWidth = Width
            .Series.Item(34).Name = "Endzahl ungerade 69: " & ungerade69
            ' The last point sits at x = 105, the largest X used, which sets the right end of the
            ' plotted range.
            .Series.Item(34).Points.AddXY(105, ungerade69)
            .Series.Item(34).AxisLabel = ungerade69
            .Series.Item(34).Label = ungerade69

        End With
    End Sub
#End Region
End Class
