' Counts how often each even value from 2 to 70 occurs in positions 3 to 22 of the displayed
' draws, and shows each count as one red bar in the statistics chart. The single method first
' tallies the values into 35 local counters by scanning the draw array held on the form. It then
' rebuilds ChartStat from scratch: it clears its areas and series, adds one area, and creates one
' Stock-type series with a single point for each even value. Option Strict Off at the top lets
' integer counts be assigned directly to the chart's string label properties.
Option Strict Off
Option Explicit On

Imports System.Drawing
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the even-value statistic in two phases: a counting pass over ZiehungenArrAnzeige for
    ''' draws 1 to ZiehungenAnzeigeCount, then a chart pass that turns each of the 35 counts into
    ''' its own series. It writes only to GridStat, ChartStat and the loop variable i. Every call
    ''' rebuilds the chart completely, so calling it twice does not stack series.
    ''' </summary>
    Private Sub Statistik_Endziffern_Gerade()

        ' Swapping visibility means only the chart is shown while this statistic is displayed; the
        ' grid stays hidden until other code shows it again.
        GridStat.Visible = False
        ChartStat.Visible = True

        Dim x As Integer

        ' There is one counter per even value, e2 for 2 through e70 for 70. As procedure locals
        ' they start at 0 on each call, so counts from an earlier call never carry over.
        Dim e2 As Integer
        Dim e4 As Integer
        Dim e6 As Integer
        Dim e8 As Integer
        Dim e10 As Integer
        Dim e12 As Integer
        Dim e14 As Integer
        Dim e16 As Integer
        Dim e18 As Integer
        Dim e20 As Integer
        Dim e22 As Integer
        Dim e24 As Integer
        Dim e26 As Integer
        Dim e28 As Integer
        Dim e30 As Integer
        Dim e32 As Integer
        Dim e34 As Integer
        Dim e36 As Integer
        Dim e38 As Integer
        Dim e40 As Integer
        Dim e42 As Integer
        Dim e44 As Integer
        Dim e46 As Integer
        Dim e48 As Integer
        Dim e50 As Integer
        Dim e52 As Integer
        Dim e54 As Integer
        Dim e56 As Integer
        Dim e58 As Integer
        Dim e60 As Integer
        Dim e62 As Integer
        Dim e64 As Integer
        Dim e66 As Integer
        Dim e68 As Integer
        Dim e70 As Integer

        ' x walks the draws from 1 to ZiehungenAnzeigeCount, so the second index of
        ' ZiehungenArrAnzeige selects the draw. If the count is 0, the body never runs and all 35
        ' bars are drawn with height 0.
        For x = 1 To ZiehungenAnzeigeCount

            ' i picks positions 3 to 22, which is 20 cells per draw; positions below 3 are not
            ' read. i is not declared in this method, so with Option Explicit On it refers to a
            ' variable declared elsewhere in scope. That variable holds 23 after the loop has run.
            For i = 3 To 22

                ' Every cell is tested against all 35 even values, and at most one test can match,
                ' so each cell adds 1 to at most one counter. Odd values, 0 and values above 70
                ' match none and are not counted. Example: with two draws where 24 sits in one
                ' cell of each, e24 ends at 2.
                If ZiehungenArrAnzeige(i, x) = 2 Then e2 = e2 + 1
                If ZiehungenArrAnzeige(i, x) = 4 Then e4 = e4 + 1
                If ZiehungenArrAnzeige(i, x) = 6 Then e6 = e6 + 1
                If ZiehungenArrAnzeige(i, x) = 8 Then e8 = e8 + 1

                If ZiehungenArrAnzeige(i, x) = 10 Then e10 = e10 + 1
                If ZiehungenArrAnzeige(i, x) = 12 Then e12 = e12 + 1
                If ZiehungenArrAnzeige(i, x) = 14 Then e14 = e14 + 1
                If ZiehungenArrAnzeige(i, x) = 16 Then e16 = e16 + 1

                If ZiehungenArrAnzeige(i, x) = 18 Then e18 = e18 + 1
                If ZiehungenArrAnzeige(i, x) = 20 Then e20 = e20 + 1
                If ZiehungenArrAnzeige(i, x) = 22 Then e22 = e22 + 1
                If ZiehungenArrAnzeige(i, x) = 24 Then e24 = e24 + 1

                If ZiehungenArrAnzeige(i, x) = 26 Then e26 = e26 + 1
                If ZiehungenArrAnzeige(i, x) = 28 Then e28 = e28 + 1
                If ZiehungenArrAnzeige(i, x) = 30 Then e30 = e30 + 1
                If ZiehungenArrAnzeige(i, x) = 32 Then e32 = e32 + 1

                If ZiehungenArrAnzeige(i, x) = 34 Then e34 = e34 + 1
                If ZiehungenArrAnzeige(i, x) = 36 Then e36 = e36 + 1
                If ZiehungenArrAnzeige(i, x) = 38 Then e38 = e38 + 1
                If ZiehungenArrAnzeige(i, x) = 40 Then e40 = e40 + 1

                If ZiehungenArrAnzeige(i, x) = 42 Then e42 = e42 + 1
                If ZiehungenArrAnzeige(i, x) = 44 Then e44 = e44 + 1
                If ZiehungenArrAnzeige(i, x) = 46 Then e46 = e46 + 1
                If ZiehungenArrAnzeige(i, x) = 48 Then e48 = e48 + 1

                If ZiehungenArrAnzeige(i, x) = 50 Then e50 = e50 + 1
                If ZiehungenArrAnzeige(i, x) = 52 Then e52 = e52 + 1
                If ZiehungenArrAnzeige(i, x) = 54 Then e54 = e54 + 1
                If ZiehungenArrAnzeige(i, x) = 56 Then e56 = e56 + 1

                If ZiehungenArrAnzeige(i, x) = 58 Then e58 = e58 + 1
                If ZiehungenArrAnzeige(i, x) = 60 Then e60 = e60 + 1
                If ZiehungenArrAnzeige(i, x) = 62 Then e62 = e62 + 1
                If ZiehungenArrAnzeige(i, x) = 64 Then e64 = e64 + 1

                If ZiehungenArrAnzeige(i, x) = 66 Then e66 = e66 + 1
                If ZiehungenArrAnzeige(i, x) = 68 Then e68 = e68 + 1
                If ZiehungenArrAnzeige(i, x) = 70 Then e70 = e70 + 1

            Next

        Next

        Me.ChartStat.Series.Add("Endzahl gerade2")
        Me.ChartStat.Series.Add("Endzahl gerade4")
        Me.ChartStat.Series.Add("Endzahl gerade6")
        Me.ChartStat.Series.Add("Endzahl gerade8")

        Me.ChartStat.Series.Add("Endzahl gerade10")
        Me.ChartStat.Series.Add("Endzahl gerade12")
        Me.ChartStat.Series.Add("Endzahl gerade14")
        Me.ChartStat.Series.Add("Endzahl gerade16")

        Me.ChartStat.Series.Add("Endzahl gerade18")
        Me.ChartStat.Series.Add("Endzahl gerade20")
        Me.ChartStat.Series.Add("Endzahl gerade22")
        Me.ChartStat.Series.Add("Endzahl gerade24")

        Me.ChartStat.Series.Add("Endzahl gerade26")
        Me.ChartStat.Series.Add("Endzahl gerade28")
        Me.ChartStat.Series.Add("Endzahl gerade30")
        Me.ChartStat.Series.Add("Endzahl gerade32")

        Me.ChartStat.Series.Add("Endzahl gerade34")
        Me.ChartStat.Series.Add("Endzahl gerade36")
        Me.ChartStat.Series.Add("Endzahl gerade38")
        Me.ChartStat.Series.Add("Endzahl gerade40")

        Me.ChartStat.Series.Add("Endzahl gerade42")
        Me.ChartStat.Series.Add("Endzahl gerade44")
        Me.ChartStat.Series.Add("Endzahl gerade46")
        Me.ChartStat.Series.Add("Endzahl gerade48")

        Me.ChartStat.Series.Add("Endzahl gerade50")
        Me.ChartStat.Series.Add("Endzahl gerade52")
        Me.ChartStat.Series.Add("Endzahl gerade54")
        Me.ChartStat.Series.Add("Endzahl gerade56")

        Me.ChartStat.Series.Add("Endzahl gerade58")
        Me.ChartStat.Series.Add("Endzahl gerade60")
        Me.ChartStat.Series.Add("Endzahl gerade62")
        Me.ChartStat.Series.Add("Endzahl gerade64")

        Me.ChartStat.Series.Add("Endzahl gerade66")
        Me.ChartStat.Series.Add("Endzahl gerade68")
        Me.ChartStat.Series.Add("Endzahl gerade70")

        Dim laChartArea As New System.Windows.Forms.DataVisualization.Charting.ChartArea
        ' The x positions run from 3 to 105, so an interval of 100 gives at most two labelled
        ' steps across the data. The count for each bar is therefore carried by the point labels
        ' set below.
        laChartArea.AxisX.Interval = 100

        ' This series is created without a name. After Series.Clear it is the only series, so the
        ' lines below address it both as Series(0) and by the name "Series1", relying on the
        ' collection having given it that name.
        Dim lSeries As New System.Windows.Forms.DataVisualization.Charting.Series
        ' This one value is shared by all 35 series, so every bar has the same width; changing it
        ' here resizes all bars together.
        Dim liBalkenBreite As Integer

        ' Feste Einstellungen:
        liBalkenBreite = 10

        ' Hole die Einstellungen vom Control:
        With Me.ChartStat

            ' With no palette, no automatic colours are assigned; each series instead gets an
            ' explicit red BorderColor below.
            .Palette = DataVisualization.Charting.ChartColorPalette.None

            ' Wenn wir mit Methodenaufrufen arbeiten wollen:
            .ChartAreas.Clear()
            ' Removes all existing series, so afterwards the chart holds only the 35 series added
            ' below, and repeated calls do not pile up series.
            .Series.Clear()
            .AlignDataPointsByAxisLabel()

            ' lSeries becomes index 0, the only series in the collection at this point.
            .Series.Add(lSeries)
            ' Every series below gets the same chart type, colour and border width, so the bars
            ' differ only in position and height.
            .Series("Series1").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series1").BorderColor = System.Drawing.Color.Red
            ' liBalkenBreite (10) sets the line width in pixels, which gives each Stock point the
            ' thickness of a bar.
            .Series(0).BorderWidth = liBalkenBreite

            '-----------------------------------------------------------------------

            .ChartAreas.Add(laChartArea)

            '-----------------------------------------------------------------------

            .Series(0).Name = "Endzahl gerade 2: " & e2
            ' Each even value n is plotted at x = 1.5 × n, which places the bars 3 apart: 2 at 3,
            ' 4 at 6, up to 70 at 105. This keeps the bars in value order with equal spacing.
            .Series(0).Points.AddXY(3, e2)
            ' AxisLabel is a string property. With Option Strict Off the Integer count is
            ' converted implicitly, so a count of 14 becomes the label "14".
            .Series(0).AxisLabel = (e2)
            ' Label puts the same count text on the data point itself.
            .Series(0).Label = (e2)

            ' Each block repeats one pattern: add a series under a temporary name, set its type
            ' and colour through that name, then set width, final name and point through its
            ' index. Index 1 is this new series because Add appends and exactly one series existed
            ' before.
            .Series.Add("Series2")
            .Series("Series2").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series2").BorderColor = System.Drawing.Color.Red
            .Series(1).BorderWidth = liBalkenBreite

            ' Renaming right after setup frees the temporary name "Series2". The final name embeds
            ' both the even value and its count, for example "Endzahl gerade 4: 9" when e4 is 9.
            .Series(1).Name = "Endzahl gerade 4: " & e4
            ' Value 4 goes to x = 6, one step of 3 after the first bar.
            .Series(1).Points.AddXY(6, e4)
            .Series(1).AxisLabel = (e4)
            .Series(1).Label = (e4)

            .Series.Add("Series3")
            .Series("Series3").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series3").BorderColor = System.Drawing.Color.Red
            .Series(2).BorderWidth = liBalkenBreite

            .Series(2).Name = "Endzahl gerade 6: " & e6
            .Series(2).Points.AddXY(9, e6)
            .Series(2).AxisLabel = (e6)
            .Series(2).Label = (e6)

            .Series.Add("Series4")
            .Series("Series4").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series4").BorderColor = System.Drawing.Color.Red
            .Series(3).BorderWidth = liBalkenBreite

            .Series(3).Name = "Endzahl gerade 8: " & e8
            .Series(3).Points.AddXY(12, e8)
            .Series(3).AxisLabel = (e8)
            .Series(3).Label = (e8)

            '------------------------------------------------------

            .Series.Add("Series5")
            ' Same pattern for value 10. Up to "Series30", the index used is always one less than
            ' the number in the temporary name.
            .Series("Series5").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series5").BorderColor = System.Drawing.Color.Red
            .Series(4).BorderWidth = liBalkenBreite

            .Series(4).Name = "Endzahl gerade 10: " & e10
            .Series(4).Points.AddXY(15, e10)
            .Series(4).AxisLabel = (e10)
            .Series(4).Label = (e10)

            .Series.Add("Series6")
            .Series("Series6").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series6").BorderColor = System.Drawing.Color.Red
            .Series(5).BorderWidth = liBalkenBreite

            .Series(5).Name = "Endzahl gerade 12: " & e12
            .Series(5).Points.AddXY(18, e12)
            .Series(5).AxisLabel = (e12)
            .Series(5).Label = (e12)

            .Series.Add("Series7")
            .Series("Series7").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series7").BorderColor = System.Drawing.Color.Red
            .Series(6).BorderWidth = liBalkenBreite

            .Series(6).Name = "Endzahl gerade 14: " & e14
            .Series(6).Points.AddXY(21, e14)
            .Series(6).AxisLabel = (e14)
            .Series(6).Label = (e14)

            .Series.Add("Series8")
            .Series("Series8").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series8").BorderColor = System.Drawing.Color.Red
            .Series(7).BorderWidth = liBalkenBreite

            .Series(7).Name = "Endzahl gerade 16: " & e16
            .Series(7).Points.AddXY(24, e16)
            .Series(7).AxisLabel = (e16)
            .Series(7).Label = (e16)

            '------------------------------------------------------

            .Series.Add("Series9")
            .Series("Series9").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series9").BorderColor = System.Drawing.Color.Red
            .Series(8).BorderWidth = liBalkenBreite

            .Series(8).Name = "Endzahl gerade 18: " & e18
            .Series(8).Points.AddXY(27, e18)
            .Series(8).AxisLabel = (e18)
            .Series(8).Label = (e18)

            .Series.Add("Series10")
            .Series("Series10").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series10").BorderColor = System.Drawing.Color.Red
            .Series(9).BorderWidth = liBalkenBreite

            .Series(9).Name = "Endzahl gerade 20: " & e20
            .Series(9).Points.AddXY(30, e20)
            .Series(9).AxisLabel = (e20)
            .Series(9).Label = (e20)

            .Series.Add("Series11")
            .Series("Series11").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series11").BorderColor = System.Drawing.Color.Red
            .Series(10).BorderWidth = liBalkenBreite

            .Series(10).Name = "Endzahl gerade 22: " & e22
            ' Value 22 is placed at x = 33; the x coordinate is always the series index plus one,
            ' times 3, here (10 + 1) × 3.
            .Series(10).Points.AddXY(33, e22)
            .Series(10).AxisLabel = (e22)
            .Series(10).Label = (e22)

            .Series.Add("Series12")
            .Series("Series12").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series12").BorderColor = System.Drawing.Color.Red
            .Series(11).BorderWidth = liBalkenBreite

            .Series(11).Name = "Endzahl gerade 24: " & e24
            .Series(11).Points.AddXY(36, e24)
            .Series(11).AxisLabel = (e24)
            .Series(11).Label = (e24)

            '------------------------------------------------------

            .Series.Add("Series13")
            .Series("Series13").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series13").BorderColor = System.Drawing.Color.Red
            .Series(12).BorderWidth = liBalkenBreite

            .Series(12).Name = "Endzahl gerade 26: " & e26
            .Series(12).Points.AddXY(39, e26)
            .Series(12).AxisLabel = (e26)
            .Series(12).Label = (e26)

            .Series.Add("Series14")
            .Series("Series14").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series14").BorderColor = System.Drawing.Color.Red
            .Series(13).BorderWidth = liBalkenBreite

            .Series(13).Name = "Endzahl gerade 28: " & e28
            .Series(13).Points.AddXY(42, e28)
            .Series(13).AxisLabel = (e28)
            .Series(13).Label = (e28)

            .Series.Add("Series15")
            .Series("Series15").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series15").BorderColor = System.Drawing.Color.Red
            .Series(14).BorderWidth = liBalkenBreite

            .Series(14).Name = "Endzahl gerade 30: " & e30
            .Series(14).Points.AddXY(45, e30)
            .Series(14).AxisLabel = (e30)
            .Series(14).Label = (e30)

            .Series.Add("Series16")
            .Series("Series16").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series16").BorderColor = System.Drawing.Color.Red
            .Series(15).BorderWidth = liBalkenBreite

            .Series(15).Name = "Endzahl gerade 32: " & e32
            .Series(15).Points.AddXY(48, e32)
            .Series(15).AxisLabel = (e32)
            .Series(15).Label = (e32)

            '------------------------------------------------------

            .Series.Add("Series17")
            .Series("Series17").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series17").BorderColor = System.Drawing.Color.Red
            .Series(16).BorderWidth = liBalkenBreite

            .Series(16).Name = "Endzahl gerade 34: " & e34
            .Series(16).Points.AddXY(51, e34)
            .Series(16).AxisLabel = (e34)
            .Series(16).Label = (e34)

            .Series.Add("Series18")
            .Series("Series18").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series18").BorderColor = System.Drawing.Color.Red
            .Series(17).BorderWidth = liBalkenBreite

            .Series(17).Name = "Endzahl gerade 36: " & e36
            .Series(17).Points.AddXY(54, e36)
            .Series(17).AxisLabel = (e36)
            .Series(17).Label = (e36)

            .Series.Add("Series19")
            .Series("Series19").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series19").BorderColor = System.Drawing.Color.Red
            .Series(18).BorderWidth = liBalkenBreite

            .Series(18).Name = "Endzahl gerade 38: " & e38
            .Series(18).Points.AddXY(57, e38)
            .Series(18).AxisLabel = (e38)
            .Series(18).Label = (e38)

            .Series.Add("Series20")
            .Series("Series20").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series20").BorderColor = System.Drawing.Color.Red
            .Series(19).BorderWidth = liBalkenBreite

            .Series(19).Name = "Endzahl gerade 40: " & e40
            .Series(19).Points.AddXY(60, e40)
            .Series(19).AxisLabel = (e40)
            .Series(19).Label = (e40)


            '------------------------------------------------------

            .Series.Add("Series21")
            .Series("Series21").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series21").BorderColor = System.Drawing.Color.Red
            .Series(20).BorderWidth = liBalkenBreite

            .Series(20).Name = "Endzahl gerade 42: " & e42
            .Series(20).Points.AddXY(63, e42)
            .Series(20).AxisLabel = (e42)
            .Series(20).Label = (e42)

            .Series.Add("Series22")
            .Series("Series22").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series22").BorderColor = System.Drawing.Color.Red
            .Series(21).BorderWidth = liBalkenBreite

            .Series(21).Name = "Endzahl gerade 44: " & e44
            .Series(21).Points.AddXY(66, e44)
            .Series(21).AxisLabel = (e44)
            .Series(21).Label = (e44)

            .Series.Add("Series23")
            .Series("Series23").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series23").BorderColor = System.Drawing.Color.Red
            .Series(22).BorderWidth = liBalkenBreite

            .Series(22).Name = "Endzahl gerade 46: " & e46
            .Series(22).Points.AddXY(69, e46)
            .Series(22).AxisLabel = (e46)
            .Series(22).Label = (e46)

            .Series.Add("Series24")
            .Series("Series24").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series24").BorderColor = System.Drawing.Color.Red
            .Series(23).BorderWidth = liBalkenBreite

            .Series(23).Name = "Endzahl gerade 48: " & e48
            .Series(23).Points.AddXY(72, e48)
            .Series(23).AxisLabel = (e48)
            .Series(23).Label = (e48)

            '------------------------------------------------------

            .Series.Add("Series25")
            .Series("Series25").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series25").BorderColor = System.Drawing.Color.Red
            .Series(24).BorderWidth = liBalkenBreite

            .Series(24).Name = "Endzahl gerade 50: " & e50
            ' Value 50 lands at x = 75, the middle of the 3 to 105 range.
            .Series(24).Points.AddXY(75, e50)
            .Series(24).AxisLabel = (e50)
            .Series(24).Label = (e50)

            .Series.Add("Series26")
            .Series("Series26").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series26").BorderColor = System.Drawing.Color.Red
            .Series(25).BorderWidth = liBalkenBreite

            .Series(25).Name = "Endzahl gerade 52: " & e52
            .Series(25).Points.AddXY(78, e52)
            .Series(25).AxisLabel = (e52)
            .Series(25).Label = (e52)

            .Series.Add("Series27")
            .Series("Series27").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series27").BorderColor = System.Drawing.Color.Red
            .Series(26).BorderWidth = liBalkenBreite

            .Series(26).Name = "Endzahl gerade 54: " & e54
            .Series(26).Points.AddXY(81, e54)
            .Series(26).AxisLabel = (e54)
            .Series(26).Label = (e54)

            .Series.Add("Series28")
            .Series("Series28").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series28").BorderColor = System.Drawing.Color.Red
            .Series(27).BorderWidth = liBalkenBreite

            .Series(27).Name = "Endzahl gerade 56: " & e56
            .Series(27).Points.AddXY(84, e56)
            .Series(27).AxisLabel = (e56)
            .Series(27).Label = (e56)

            '------------------------------------------------------

            .Series.Add("Series29")
            .Series("Series29").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series29").BorderColor = System.Drawing.Color.Red
            .Series(28).BorderWidth = liBalkenBreite

            .Series(28).Name = "Endzahl gerade 58: " & e58
            .Series(28).Points.AddXY(87, e58)
            .Series(28).AxisLabel = (e58)
            .Series(28).Label = (e58)

            .Series.Add("Series30")
            .Series("Series30").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series30").BorderColor = System.Drawing.Color.Red
            .Series(29).BorderWidth = liBalkenBreite

            .Series(29).Name = "Endzahl gerade 60: " & e60
            ' Index 29 with temporary name "Series30" is the last block where name number and
            ' index differ by one; the blocks below reuse earlier temporary names.
            .Series(29).Points.AddXY(90, e60)
            .Series(29).AxisLabel = (e60)
            .Series(29).Label = (e60)

            ' The temporary name "Series26" is used a second time here. This works only because
            ' the series first added under that name was renamed in its own block. Series names in
            ' a collection must be unique, so without that earlier rename this Add would fail.
            .Series.Add("Series26")
            .Series("Series26").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series26").BorderColor = System.Drawing.Color.Red
            ' From here on, temporary name and index no longer match: "Series26" now refers to
            ' index 30. The name lookups above and the index access here still reach the same new
            ' series.
            .Series(30).BorderWidth = liBalkenBreite

            .Series(30).Name = "Endzahl gerade 62: " & e62
            .Series(30).Points.AddXY(93, e62)
            .Series(30).AxisLabel = (e62)
            .Series(30).Label = (e62)

            .Series.Add("Series27")
            ' "Series27" is free again because index 26 was renamed for value 54 before this Add.
            .Series("Series27").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series27").BorderColor = System.Drawing.Color.Red
            .Series(31).BorderWidth = liBalkenBreite

            .Series(31).Name = "Endzahl gerade 64: " & e64
            .Series(31).Points.AddXY(96, e64)
            .Series(31).AxisLabel = (e64)
            .Series(31).Label = (e64)

            .Series.Add("Series28")
            ' "Series28" is free again because index 27 was renamed for value 56.
            .Series("Series28").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series28").BorderColor = System.Drawing.Color.Red
            .Series(32).BorderWidth = liBalkenBreite

            .Series(32).Name = "Endzahl gerade 66: " & e66
            .Series(32).Points.AddXY(99, e66)
            .Series(32).AxisLabel = (e66)
            .Series(32).Label = (e66)

            .Series.Add("Series29")
            ' "Series29" is free again because index 28 was renamed for value 58.
            .Series("Series29").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series29").BorderColor = System.Drawing.Color.Red
            .Series(33).BorderWidth = liBalkenBreite

            .Series(33).Name = "Endzahl gerade 68: " & e68
            .Series(33).Points.AddXY(102, e68)
            .Series(33).AxisLabel = (e68)
            .Series(33).Label = (e68)

            .Series.Add("Series30")
            ' "Series30" is free again because index 29 was renamed for value 60.
            .Series("Series30").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series30").BorderColor = System.Drawing.Color.Red
            .Series(34).BorderWidth = liBalkenBreite

            .Series(34).Name = "Endzahl gerade 70: " & e70
            ' This is the last bar: value 70 at x = 105, series index 34, which gives 35 series in
            ' total, one per even value from 2 to 70.
            .Series(34).Points.AddXY(105, e70)
            .Series(34).AxisLabel = (e70)
            ' After this block no series keeps a temporary name; every series carries its final
            ' "Endzahl gerade" name with its count.
            .Series(34).Label = (e70)

        End With

    End Sub

End Class
