' Counts how often each Keno number appears in a range of draw columns of DataKenoArray, ranks the
' numbers 1 to 70 by that count, and shows the ten most frequent in the labels LastTT0 to LastTT9
' and in the ChartTopTen chart. GetTopTen fills the form-level TopTen array with a count and a
' rank per number. It then copies the first ten ranks into TopTen10, and the chart is built only
' from TopTen10, so the counting must run before the display. Bar colours come from the labels'
' BackColor after SelectColor has run.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "   TopsTen"
    ''' <summary>
    ''' iVon and iBis pick which draw columns are counted, measured back from the last column of
    ''' DataKenoArray; with the defaults exactly one column is counted.
    ''' </summary>
    Private Sub GetTopTen(Optional iVon As Integer = 1, Optional iBis As Integer = 1)
        Dim i As Integer
        Dim k As Integer
        Dim iCount As Integer
        Dim iMax As Integer
        Dim iPos As Integer
        Dim iBPos As Integer
        Dim iAvField As Integer
        Dim jj As Integer
        iAvField = UBound(DataKenoArray, 2)
        ' Covers the whole routine, so a failing statement (for example a drawn value outside
        ' TopTen's bounds) is skipped silently and counting or drawing goes on.
        On Error Resume Next
        'Daten von Spalten
        iAvField = iAvField - iBis - 1
        iCount = 1
        ' Column 0 holds how often the number equal to the row index was drawn, and column 1 holds
        ' its rank (0 = not yet ranked). Rows 1 to 70 are used.
        ReDim TopTen(71, 2)
        For iPos = 0 To 70
            TopTen(iPos, 0) = 0
            TopTen(iPos, 1) = 0
        Next
        ' iBPos only counts the passes here; the column actually read is iAvField+iCount.
        For iBPos = iVon To iBis
            ' Rows 3 to 22 hold the 20 drawn numbers of one draw column, and each value is used
            ' directly as the row index in TopTen.
            For i = 3 To 22
                'Daten aus Sektion 1 auslesen und im Array speichern
                TopTen(DataKenoArray(i, iAvField + iCount), 0) += 1
            Next
            iCount += 1
        Next
        iMax = 0
        k = 1
        ' Selection ranking in 70 passes: each pass finds the highest count among still-unranked
        ' numbers and gives it the next rank k.
        For iPos = 1 To 70
            For jj = 1 To 70
                ' The strict ">" keeps the first maximum found, so ties go to the lower number.
                ' For example, if 7 and 12 were both drawn 5 times, 7 gets the earlier rank and 12
                ' the next one.
                If (TopTen(jj, 0) > iMax) And (TopTen(jj, 1) = 0) Then
                    iMax = TopTen(jj, 0)
                    iBPos = jj
                End If
            Next
            TopTen(iBPos, 1) = k
            k += 1
            ' Reset so that the next pass can pick a number with a lower count.
            iMax = 0
        Next
        k = 0
        ' Looks up the number holding rank k+1 and writes it to label LastTTk, its tooltip and row
        ' k of TopTen10. If no number holds that rank, the label and the row keep their earlier
        ' contents.
        For iPos = 0 To 9
            For jj = 1 To 70
                If TopTen(jj, 1) = k + 1 Then
                    Me.Controls("LastTT" + k.ToString).Text = CStr(jj)
                    ToolTip1.SetToolTip(Me.Controls("LastTT" + k.ToString), "Gezogen:" & TopTen(jj, 0) & " mal.")
                    TopTen10(k, 0) = jj
                    TopTen10(k, 1) = TopTen(jj, 0)
                End If
            Next
            k += 1
        Next

        'Daten erstellen
        Dim lcBalkenBreite As Integer

        ' Used as BorderWidth below, so it sets the thickness of each drawn bar.
        lcBalkenBreite = 10

        ' Runs before the label BackColors are read for the palette and for the series border
        ' colours.
        SelectColor(coFarben.SelectedIndex)

        ChartTopTen.Palette = DataVisualization.Charting.ChartColorPalette.None
        ' One custom colour per rank, so each bar matches its label.
        ChartTopTen.PaletteCustomColors = {LastTT0.BackColor, LastTT1.BackColor, LastTT2.BackColor, LastTT3.BackColor, LastTT4.BackColor, LastTT5.BackColor, LastTT6.BackColor, LastTT7.BackColor, LastTT8.BackColor, LastTT9.BackColor}

        With ChartTopTen
            ' Clearing removes the areas and series of the previous call, so each call rebuilds
            ' the whole chart.
            .ChartAreas.Clear()
            .Series.Clear()
            .AlignDataPointsByAxisLabel()
            Dim ChartArea = New DataVisualization.Charting.ChartArea
            ' The first point sits at X=10 and the last at X=100, so an interval of 100 keeps the
            ' X axis almost free of gridline steps.
            ChartArea.AxisX.Interval = 100
            Dim Series = New DataVisualization.Charting.Series()
            .Series.Add(Series)
            ' The lookups by "SeriesN" have to happen before Name is replaced below; after that,
            ' each series is reached only by its index.
            .Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series1").BorderColor = LastTT0.BackColor
            .Series.Item(0).BorderWidth = lcBalkenBreite
            .ChartAreas.Add(ChartArea)

            ' The legend entry shows "number-count mal". For example, number 7 drawn 5 times gives
            ' "7-5 mal" and the tooltip "Zahl: 7-5 mal gezogen".
            .Series.Item(0).Name = TopTen10(0, 0) & "-" & TopTen10(0, 1) & " mal"
            .Series.Item(0).ToolTip = "Zahl: " & TopTen10(0, 0) & "-" & TopTen10(0, 1) & " mal gezogen"
            ' Each series has a single point: X is 10 times (rank), so the bars stand from left to
            ' right in rank order, and Y is the draw count.
            .Series.Item(0).Points.AddXY(10, TopTen10(0, 1))
            .Series.Item(0).AxisLabel = CStr(TopTen10(0, 0))
            .Series.Item(0).Label = CStr(TopTen10(0, 0))

            ' Series 2 to 10 repeat the same steps for ranks 2 to 10, each using its own label
            ' colour and an X position 10 further to the right.
            .Series.Add("Series2")
            .Series("Series2").ChartType = DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series2").BorderColor = LastTT1.BackColor
            .Series.Item(1).BorderWidth = lcBalkenBreite
            .Series.Item(1).Name = TopTen10(1, 0) & "-" & TopTen10(1, 1) & " mal"
            .Series.Item(1).ToolTip = "Zahl: " & TopTen10(1, 0) & "-" & TopTen10(1, 1) & " mal gezogen"
            .Series.Item(1).Points.AddXY(20, TopTen10(1, 1))
            .Series.Item(1).AxisLabel = CStr(TopTen10(1, 0))
            .Series.Item(1).Label = CStr(TopTen10(1, 0))

            .Series.Add("Series3")
            .Series("Series3").ChartType = DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series3").BorderColor = LastTT2.BackColor
            .Series.Item(2).BorderWidth = lcBalkenBreite
            .Series.Item(2).Name = TopTen10(2, 0) & "-" & TopTen10(2, 1) & " mal"
            .Series.Item(2).ToolTip = "Zahl: " & TopTen10(2, 0) & "-" & TopTen10(2, 1) & " mal gezogen"
            .Series.Item(2).Points.AddXY(30, TopTen10(2, 1))
            .Series.Item(2).AxisLabel = CStr(TopTen10(2, 0))
            .Series.Item(2).Label = CStr(TopTen10(2, 0))

            .Series.Add("Series4")
            .Series("Series4").ChartType = DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series4").BorderColor = LastTT3.BackColor
            .Series.Item(3).BorderWidth = lcBalkenBreite
            .Series.Item(3).Name = TopTen10(3, 0) & "-" & TopTen10(3, 1) & " mal"
            .Series.Item(3).ToolTip = "Zahl: " & TopTen10(3, 0) & "-" & TopTen10(3, 1) & " mal gezogen"
            .Series.Item(3).Points.AddXY(40, TopTen10(3, 1))
            .Series.Item(3).AxisLabel = CStr(TopTen10(3, 0))
            .Series.Item(3).Label = CStr(TopTen10(3, 0))

            .Series.Add("Series5")
            .Series("Series5").ChartType = DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series5").BorderColor = LastTT4.BackColor
            .Series.Item(4).BorderWidth = lcBalkenBreite
            .Series.Item(4).Name = TopTen10(4, 0) & "-" & TopTen10(4, 1) & " mal"
            .Series.Item(4).ToolTip = "Zahl: " & TopTen10(4, 0) & "-" & TopTen10(4, 1) & " mal gezogen"
            .Series.Item(4).Points.AddXY(50, TopTen10(4, 1))
            .Series.Item(4).AxisLabel = CStr(TopTen10(4, 0))
            .Series.Item(4).Label = CStr(TopTen10(4, 0))

            .Series.Add("Series6")
            .Series("Series6").ChartType = DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series6").BorderColor = LastTT5.BackColor
            .Series.Item(5).BorderWidth = lcBalkenBreite
            .Series.Item(5).Name = TopTen10(5, 0) & "-" & TopTen10(5, 1) & " mal"
            .Series.Item(5).ToolTip = "Zahl: " & TopTen10(5, 0) & "-" & TopTen10(5, 1) & " mal gezogen"
            .Series.Item(5).Points.AddXY(60, TopTen10(5, 1))
            .Series.Item(5).AxisLabel = CStr(TopTen10(5, 0))
            .Series.Item(5).Label = CStr(TopTen10(5, 0))

            .Series.Add("Series7")
            .Series("Series7").ChartType = DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series7").BorderColor = LastTT6.BackColor
            .Series.Item(6).BorderWidth = lcBalkenBreite
            .Series.Item(6).Name = TopTen10(6, 0) & "-" & TopTen10(6, 1) & " mal"
            .Series.Item(6).ToolTip = "Zahl: " & TopTen10(6, 0) & "-" & TopTen10(6, 1) & " mal gezogen"
            .Series.Item(6).Points.AddXY(70, TopTen10(6, 1))
            .Series.Item(6).AxisLabel = CStr(TopTen10(6, 0))
            .Series.Item(6).Label = CStr(TopTen10(6, 0))

            .Series.Add("Series8")
            .Series("Series8").ChartType = DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series8").BorderColor = LastTT7.BackColor
            .Series.Item(7).BorderWidth = lcBalkenBreite
            .Series.Item(7).Name = TopTen10(7, 0) & "-" & TopTen10(7, 1) & " mal"
            .Series.Item(7).ToolTip = "Zahl: " & TopTen10(7, 0) & "-" & TopTen10(7, 1) & " mal gezogen"
            .Series.Item(7).Points.AddXY(80, TopTen10(7, 1))
            .Series.Item(7).AxisLabel = CStr(TopTen10(7, 0))
            .Series.Item(7).Label = CStr(TopTen10(7, 0))

            .Series.Add("Series9")
            .Series("Series9").ChartType = DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series9").BorderColor = LastTT8.BackColor
            .Series.Item(8).BorderWidth = lcBalkenBreite
            .Series.Item(8).Name = TopTen10(8, 0) & "-" & TopTen10(8, 1) & " mal"
            .Series.Item(8).ToolTip = "Zahl: " & TopTen10(8, 0) & "-" & TopTen10(8, 1) & " mal gezogen"
            .Series.Item(8).Points.AddXY(90, TopTen10(8, 1))
            .Series.Item(8).AxisLabel = CStr(TopTen10(8, 0))
            .Series.Item(8).Label = CStr(TopTen10(8, 0))

            .Series.Add("Series10")
            .Series("Series10").ChartType = DataVisualization.Charting.SeriesChartType.Stock
            .Series("Series10").BorderColor = LastTT9.BackColor
            .Series.Item(9).BorderWidth = lcBalkenBreite
            .Series.Item(9).Name = TopTen10(9, 0) & "-" & TopTen10(9, 1) & " mal"
            .Series.Item(9).ToolTip = "Zahl: " & TopTen10(9, 0) & "-" & TopTen10(9, 1) & " mal gezogen"
            ' Rank 10 lands at X=100, the right end of the ten evenly spaced bars.
            .Series.Item(9).Points.AddXY(100, TopTen10(9, 1))
            .Series.Item(9).AxisLabel = CStr(TopTen10(9, 0))
            .Series.Item(9).Label = CStr(TopTen10(9, 0))

        End With
    End Sub
#End Region
End Class
