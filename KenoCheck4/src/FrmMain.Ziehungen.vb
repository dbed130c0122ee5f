Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads data_plus5.txt, one line per draw: day, month, year and the five Plus 5 digits, tab
    ''' separated, oldest first. Column 1 of DataPlusArray gets the newest line; fields 0 to 2 hold
    ''' the date as numbers and field 3 the digits as text, so leading zeros stay. Returns False
    ''' when a line cannot be read.
    ''' </summary>
    Private Function OpenPlusFile(sPath As String) As Boolean
        Dim Zeilen As New List(Of String())
        Dim sFeld As String()
        Dim iSpalte As Integer
        Try
            For Each sZeile As String In IO.File.ReadAllLines(sPath)
                If Trim(sZeile) <> "" Then Zeilen.Add(Split(Trim(sZeile), vbTab))
            Next
            Plus5Count = Zeilen.Count
            ReDim DataPlusArray(8, Plus5Count + 1)
            For i As Integer = 0 To Zeilen.Count - 1
                sFeld = Zeilen(i)
                If Not sFeld(3) Like "#####" Then Return False
                iSpalte = Zeilen.Count - i
                DataPlusArray(0, iSpalte) = CInt(sFeld(0))
                DataPlusArray(1, iSpalte) = CInt(sFeld(1))
                DataPlusArray(2, iSpalte) = CInt(sFeld(2))
                DataPlusArray(3, iSpalte) = sFeld(3)
            Next
        Catch
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Reads data_keno.txt (day, month, year and the twenty numbers, tab separated, oldest first)
    ''' into DataKenoArray with the newest draw in column 1 and the Plus 5 number of the same date
    ''' in field 23. The second bound is ZiehungenCount + 1, which GetTopTen and Sort_Ziehungen
    ''' rely on. Then the sorted rows, the counts and ranks are built, CoVon and CoBis get the
    ''' entries N … 1, and the demo's default range (the 20 newest draws) is shown. Returns False
    ''' when a line cannot be read or the file holds no draw.
    ''' </summary>
    Private Function OpenKenoFile(sPath As String) As Boolean
        Dim Zeilen As New List(Of String())
        Dim Plus5 As New Dictionary(Of String, String)
        Dim iSpalte As Integer
        Try
            For Each sZeile As String In IO.File.ReadAllLines(sPath)
                If Trim(sZeile) <> "" Then Zeilen.Add(Split(Trim(sZeile), vbTab))
            Next
            If Zeilen.Count = 0 Then Return False
            For i As Integer = 1 To Plus5Count
                Plus5(DataPlusArray(0, i) & "." & DataPlusArray(1, i) & "." & DataPlusArray(2, i)) = DataPlusArray(3, i)
            Next
            ZiehungenCount = Zeilen.Count
            ReDim DataKenoArray(23, ZiehungenCount + 1)
            For i As Integer = 0 To Zeilen.Count - 1
                iSpalte = ZiehungenCount - i
                ' Numbers are stored as Integer, so comparisons with numbers and with text such as
                ' the year "2026" both work.
                For f As Integer = 0 To 22
                    DataKenoArray(f, iSpalte) = CInt(Zeilen(i)(f))
                Next
                DataKenoArray(23, iSpalte) = ""
                If Plus5.ContainsKey(DataKenoArray(0, iSpalte) & "." & DataKenoArray(1, iSpalte) & "." & DataKenoArray(2, iSpalte)) Then
                    DataKenoArray(23, iSpalte) = Plus5(DataKenoArray(0, iSpalte) & "." & DataKenoArray(1, iSpalte) & "." & DataKenoArray(2, iSpalte))
                End If
            Next
            Sort_Ziehungen()
            GetNumbersCount()
            ShowRanking()
        Catch
            Return False
        End Try

        ' The range handlers stay quiet while the lists are refilled.
        IsBusy = True
        CoVon.Items.Clear()
        CoBis.Items.Clear()
        For i As Integer = ZiehungenCount To 1 Step -1
            CoVon.Items.Add(i.ToString)
            CoBis.Items.Add(i.ToString)
        Next
        CoBis.SelectedIndex = 0
        CoVon.SelectedIndex = Math.Min(19, ZiehungenCount - 1)
        IsBusy = False

        ' The CoVon handler shows the oldest date, the grid and the statistics of the range.
        lblNeuste.Text = DataKenoArray(0, 1) & "." & DataKenoArray(1, 1) & "." & DataKenoArray(2, 1)
        CoVon_SelectedIndexChanged(CoVon, EventArgs.Empty)
        Return True
    End Function

    ''' <summary>
    ''' Shows the draws of CoVon entry iVon to CoBis entry iBis, newest first. Entry n is draw column
    ''' ZiehungenCount - n + 1, which is also how GetTopTen(iVon, iBis) counts, so the Top Ten
    ''' boxes follow the shown draws. ZiehungenArrAnzeige(field, 1 … ZiehungenAnzeigeCount) gets
    ''' the shown draws (numbers in draw order) for the statistics.
    ''' </summary>
    Private Sub FillKenoGrid(iVon As Integer, iBis As Integer)
        Dim iSpalte As Integer
        Dim Werte(21) As Object

        ' Date, the twenty numbers and Plus 5, narrow enough to fit the grid's width.
        If GridKeno.ColumnCount = 0 Then
            GridKeno.Columns.Add("Datum", "Datum")
            GridKeno.Columns(0).Width = 75
            For k As Integer = 1 To 20
                GridKeno.Columns.Add("Zahl" & k, k.ToString)
                GridKeno.Columns(k).Width = 30
            Next
            GridKeno.Columns.Add("Plus5", "Plus 5")
            GridKeno.Columns(21).Width = 60
        End If

        ZiehungenAnzeigeCount = iBis - iVon + 1
        ReDim ZiehungenArrAnzeige(23, ZiehungenAnzeigeCount)
        GridKeno.Rows.Clear()
        For iZeile As Integer = 1 To ZiehungenAnzeigeCount
            iSpalte = ZiehungenCount - iBis + iZeile
            For f As Integer = 0 To 22
                ZiehungenArrAnzeige(f, iZeile) = DataKenoArray(f, iSpalte)
            Next
            ZiehungenArrAnzeige(23, iZeile) = Val(DataKenoArray(23, iSpalte))

            Werte(0) = DataKenoArray(0, iSpalte) & "." & DataKenoArray(1, iSpalte) & "." & DataKenoArray(2, iSpalte)
            For k As Integer = 1 To 20
                ' Index 1 of CoSortieren is "Zahlenreihenfolge", the numbers in ascending order.
                If CoSortieren.SelectedIndex = 1 Then
                    Werte(k) = CInt(ZiehungenArrSortet(k + 2, iSpalte))
                Else
                    Werte(k) = DataKenoArray(k + 2, iSpalte)
                End If
            Next
            Werte(21) = DataKenoArray(23, iSpalte)
            GridKeno.Rows.Add(Werte)
        Next

        GetTopTen(iVon, iBis)

        If ckMarkieren.Checked Then
            For Each Zeile As DataGridViewRow In GridKeno.Rows
                For k As Integer = 1 To 20
                    For c As Integer = 0 To 9
                        If CStr(Zeile.Cells(k).Value) = Me.Controls("LastTT" & c).Text Then
                            Zeile.Cells(k).Style.BackColor = Me.Controls("LastTT" & c).BackColor
                        End If
                    Next
                Next
            Next
        End If

        ' Marks of an earlier range are cleared before MarkingTopBad marks the current Top Ten.
        For d As Integer = 0 To 19
            Me.Controls("TTopten" & d).BackColor = GlobalBackColor
            Me.Controls("TBadTen" & d).BackColor = GlobalBackColor
        Next
        MarkingTopBad()
        Get_Dekaden(Val(CZahlen.Text))
    End Sub

    ''' <summary>
    ''' Colours LastTT0 to LastTT9 with scheme iIndex of coFarben: 0 KenoCheck (the purple ramp that
    ''' FrmMain_Load sets), 1 Regenbogen, 2 Flieder, 3 Herbst, 4 Benutzerdefiniert (UserColor1 to
    ''' UserColor10). A user colour not chosen yet (empty, or saved as 0) leaves its box as it is.
    ''' </summary>
    Private Sub SelectColor(iIndex As Integer)
        Dim Farben As Color()
        Select Case iIndex
            Case 0
                Farben = New Color(9) {}
                For i As Integer = 0 To 9
                    Farben(i) = Color.FromArgb((192 + i * 7), 0, 192)
                Next
            Case 1
                Farben = {Color.Red, Color.OrangeRed, Color.Orange, Color.Gold, Color.Yellow,
                          Color.LimeGreen, Color.Turquoise, Color.DodgerBlue, Color.Blue, Color.DarkViolet}
            Case 2
                Farben = {Color.Thistle, Color.Plum, Color.Violet, Color.Orchid, Color.MediumOrchid,
                          Color.MediumPurple, Color.BlueViolet, Color.DarkOrchid, Color.DarkViolet, Color.Purple}
            Case 3
                Farben = {Color.DarkRed, Color.Firebrick, Color.Sienna, Color.Chocolate, Color.Peru,
                          Color.DarkOrange, Color.Goldenrod, Color.DarkGoldenrod, Color.Olive, Color.SaddleBrown}
            Case 4
                Farben = {UserColor1, UserColor2, UserColor3, UserColor4, UserColor5,
                          UserColor6, UserColor7, UserColor8, UserColor9, UserColor10}
            Case Else
                Exit Sub
        End Select
        For i As Integer = 0 To 9
            If Farben(i).A = 255 Then
                Me.Controls("LastTT" & i).BackColor = Farben(i)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Typed input is discarded as in CoBis_KeyPress.
    ''' </summary>
    Private Sub CoSortieren_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CoSortieren.KeyPress
        e.Handled = True
    End Sub

    Private Sub CoSortieren_MouseClick(sender As Object, e As MouseEventArgs) Handles CoSortieren.MouseClick
        CoSortieren_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Keeps the order for FormClosing and redraws the shown range. While CoVon has no entry
    ''' (FrmMain_Load sets the index before the draws are loaded) there is nothing to redraw.
    ''' </summary>
    Private Sub CoSortieren_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CoSortieren.SelectedIndexChanged
        AnzeigeReihenfolge = CoSortieren.SelectedIndex
        If CoVon.SelectedIndex >= 0 Then FillKenoGrid(CoVon.Text, CoBis.Text)
    End Sub

    Private Sub ckMarkieren_CheckedChanged(sender As Object, e As EventArgs) Handles ckMarkieren.CheckedChanged
        ShowColors = IIf(ckMarkieren.Checked, 1, 0)
        If CoVon.SelectedIndex >= 0 Then FillKenoGrid(CoVon.Text, CoBis.Text)
    End Sub

    Private Sub coFarben_KeyPress(sender As Object, e As KeyPressEventArgs) Handles coFarben.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' GetTopTen, called by FillKenoGrid, applies the scheme to the Top Ten boxes and the grid.
    ''' The index that FrmMain_Load sets before the draws are loaded leaves the stored scheme alone.
    ''' </summary>
    Private Sub coFarben_SelectedIndexChanged(sender As Object, e As EventArgs) Handles coFarben.SelectedIndexChanged
        If CoVon.SelectedIndex < 0 Then Exit Sub
        ColorStyle = coFarben.SelectedIndex
        FillKenoGrid(CoVon.Text, CoBis.Text)
    End Sub

    ''' <summary>
    ''' Recounts the Dekaden view when the minimum (CZahlen), the overview source (CDekaden) or a 70
    ''' box changes.
    ''' </summary>
    Private Sub Dekaden_Changed(sender As Object, e As EventArgs) Handles CZahlen.SelectedIndexChanged, CDekaden.SelectedIndexChanged, CK70.CheckedChanged, CK701.CheckedChanged
        Get_Dekaden(Val(CZahlen.Text))
    End Sub

End Class
