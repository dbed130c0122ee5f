' Builds frequency statistics for the Keno numbers 1 to 70 and writes them into the form's
' controls. GetNumbersCount tallies how often each number appears in the draws of DataKenoArray
' and stores the counts in column 0 of ZahlenHäufigkeit. GetRanking then writes a unique rank into
' column 1 and fills the TTopten and TBadten boxes with the twenty most and twenty least frequent
' numbers. ShowRanking copies both columns into Grid_Ranking, and MarkingTopBad colours those
' boxes, so it only matters after the ranking has filled them. Get_Dekaden counts, for each decade
' band, the displayed draws in ZiehungenArrAnzeige that have at least a given number of hits in
' that band.
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub MarkingTopBad()
        ' Errors are swallowed. A LastTT, TTopten or TBadten name with no matching control makes
        ' its lookup return Nothing, and that comparison is skipped instead of ending the
        ' colouring.
        On Error Resume Next

        ' Each of the ten LastTT boxes is compared with all twenty top boxes and all twenty bottom
        ' boxes. A match copies the LastTT colour, and a box with no match keeps whatever colour
        ' it already had.
        For c As Integer = 0 To 9
            For d As Integer = 0 To 19
                If Me.Controls("LastTT" & c).Text = Me.Controls("TTopten" & d).Text Then
                    Me.Controls("TTopten" & d).BackColor = Me.Controls("LastTT" & c).BackColor
                End If
                If Me.Controls("LastTT" & c).Text = Me.Controls("TBadten" & d).Text Then
                    Me.Controls("TBadten" & d).BackColor = Me.Controls("LastTT" & c).BackColor
                End If
            Next
        Next
    End Sub

    Private Sub ShowRanking()
        ' GetRanking must fill the rank column before the grid reads it, and the call also
        ' refreshes the TTopten and TBadten boxes.
        GetRanking()

        ' Grid row x shows number x + 1, so the grid needs at least 70 rows. Cell 1 receives the
        ' draw count and cell 2 the rank.
        For x = 0 To 69
            Grid_Ranking.Rows(x).Cells(1).Value = ZahlenHäufigkeit(x + 1, 0)
            Grid_Ranking.Rows(x).Cells(2).Value = ZahlenHäufigkeit(x + 1, 1)
        Next

    End Sub
    Private Sub GetRanking()
        Dim i As Integer = 1
        Dim hochsten As Integer = -1
        Dim hochstenindex As Integer
        ' Each pass ranks one number, 1 for the most frequent up to 70 for the least. hochsten
        ' starts below zero, so a number never drawn (a Nothing cell, compared as 0) is ranked too.
        For RPlatz = 1 To 70
            For Ranking = 1 To 70
                ' The strict comparison picks the lowest number first among equal counts. For
                ' example, if 5 and 12 both lead with 30 hits, 5 gets rank 1 and 12 gets rank 2. A
                ' number whose column 1 already holds a rank is skipped, so the method relies on
                ' column 1 being empty, as GetNumbersCount leaves it.
                If (ZahlenHäufigkeit(Ranking, 0) > hochsten) And (ZahlenHäufigkeit(Ranking, 1) = 0) Then
                    hochsten = ZahlenHäufigkeit(Ranking, 0)
                    hochstenindex = Ranking
                End If
            Next
            ' Each pass ranks one still unranked number, so over 70 passes each rank from 1 to 70
            ' goes to exactly one number.
            ZahlenHäufigkeit(hochstenindex, 1) = i
            i += 1
            ' Resetting lets the next pass pick a count lower than the one just ranked.
            hochsten = -1
        Next
        Dim Rang As Integer = 1
        Dim y As Integer
        ' Each outer pass looks for the number holding rank Rang and writes it into TTopten(Rang -
        ' 1). TTopten0 therefore shows the most frequent number and TTopten19 the twentieth. Exit
        ' For leaves only the inner loop.
        For RPlatz = 1 To 70
            For Ranking = 1 To 70
                If ZahlenHäufigkeit(Ranking, 1) = Rang Then
                    ' The integer number is converted implicitly to the box's text.
                    Me.Controls("TTopten" & (Rang - 1).ToString).Text = Ranking

                    ' Rang stops at 20, so the remaining outer passes rewrite TTopten19 with the
                    ' same number instead of addressing a twenty-first box.
                    If Rang = 20 Then
                        Exit For
                    Else
                        Rang += 1
                        Exit For
                    End If
                End If
            Next
        Next

        ' The bottom list runs the other way. Rank 70, the least frequent number, goes into
        ' TBadten0 and rank 51 into TBadten19, with y counting boxes upward while Rang counts
        ' down.
        Rang = 70
        y = 0
        For RPlatz = 1 To 70
            For Ranking = 1 To 70
                If ZahlenHäufigkeit(Ranking, 1) = Rang Then
                    Me.Controls("TBadten" & y.ToString).Text = Ranking
                    ' As with the top list, Rang stops at 51, so the later passes rewrite
                    ' TBadten19 with the same number.
                    If Rang = 51 Then
                        Exit For
                    Else
                        Rang -= 1
                        y += 1
                        Exit For
                    End If
                End If
            Next
        Next
    End Sub
    Private Sub GetNumbersCount()
        ' The bounds 70 and 5 are inclusive, so indices 1 to 70 address the numbers directly and
        ' the ranking never uses row 0. Replacing the array also clears every earlier rank in
        ' column 1. Cells start as Nothing, which the late-bound += treats as 0.
        ZahlenHäufigkeit = New Object(70, 5) {}
        ' Dimension 2 of DataKenoArray indexes the draws, starting at 0.
        Dim arraybreite As Long = UBound(DataKenoArray, 2)
        Dim arraylän As Long
        Dim x As Long
        Dim i As Integer
        ' Zahlenhäufigkeit für Ranking
        For x = 0 To arraybreite
            ' Rows 3 to 22 hold the 20 numbers of one draw, so each draw adds 20 to the total. For
            ' example, 100 draws give counts that sum to 2000.
            For arraylän = 3 To 22
                i = CInt(DataKenoArray(arraylän, x))
                ZahlenHäufigkeit(i, 0) += 1
            Next
        Next
    End Sub

    ''' <summary>
    ''' Results are written only into the panel's text boxes. No return value is assigned, so a
    ''' caller receives Nothing.
    ''' </summary>
    Private Function Get_Dekaden(Zahlen As Integer)
        For Dek As Integer = 0 To 6

            PanelDekaden.Controls("TDekaden" & Dek.ToString).Text = "0"
        Next
        For DekÜber As Integer = 0 To 6
            PanelDekaden.Controls("TDekadenÜbersicht" & DekÜber.ToString).Text = "0"
        Next
        ' Band 0 covers 1 to 9, and 70 falls in none of the bands. CK70 folds 70 into this first
        ' band through Get_Zahl's Siebzig flag. Zahlen is the minimum number of hits in a band
        ' that a draw needs in order to be counted.
        If CK70.Checked = True Then
            PanelDekaden.Controls("TDekaden0").Text = Get_Zahl(1, 9, Zahlen, True)
        Else
            PanelDekaden.Controls("TDekaden0").Text = Get_Zahl(1, 9, Zahlen)
        End If
        PanelDekaden.Controls("TDekaden1").Text = Get_Zahl(10, 19, Zahlen)
        PanelDekaden.Controls("TDekaden2").Text = Get_Zahl(20, 29, Zahlen)
        PanelDekaden.Controls("TDekaden3").Text = Get_Zahl(30, 39, Zahlen)
        PanelDekaden.Controls("TDekaden4").Text = Get_Zahl(40, 49, Zahlen)
        PanelDekaden.Controls("TDekaden5").Text = Get_Zahl(50, 59, Zahlen)
        PanelDekaden.Controls("TDekaden6").Text = Get_Zahl(60, 69, Zahlen)

        ' The overview row uses Get_All_Dekaden when CDekaden has index 1 selected, and
        ' Get_All_Dekaden_Auswahl otherwise. CK701 plays the same role for the first band that
        ' CK70 plays above.
        If CDekaden.SelectedIndex = 1 Then
            If CK701.Checked = True Then
                PanelDekaden.Controls("TDekadenÜbersicht0").Text = Get_All_Dekaden(1, 9, True)
            Else
                PanelDekaden.Controls("TDekadenÜbersicht0").Text = Get_All_Dekaden(1, 9, False)
            End If

            PanelDekaden.Controls("TDekadenÜbersicht1").Text = Get_All_Dekaden(10, 19, False)
            PanelDekaden.Controls("TDekadenÜbersicht2").Text = Get_All_Dekaden(20, 29, False)
            PanelDekaden.Controls("TDekadenÜbersicht3").Text = Get_All_Dekaden(30, 39, False)
            PanelDekaden.Controls("TDekadenÜbersicht4").Text = Get_All_Dekaden(40, 49, False)
            PanelDekaden.Controls("TDekadenÜbersicht5").Text = Get_All_Dekaden(50, 59, False)
            PanelDekaden.Controls("TDekadenÜbersicht6").Text = Get_All_Dekaden(60, 69, False)
        Else
            If CK701.Checked = True Then
                PanelDekaden.Controls("TDekadenÜbersicht0").Text = Get_All_Dekaden_Auswahl(1, 9, True)
            Else
                PanelDekaden.Controls("TDekadenÜbersicht0").Text = Get_All_Dekaden_Auswahl(1, 9, False)
            End If

            PanelDekaden.Controls("TDekadenÜbersicht1").Text = Get_All_Dekaden_Auswahl(10, 19, False)
            PanelDekaden.Controls("TDekadenÜbersicht2").Text = Get_All_Dekaden_Auswahl(20, 29, False)
            PanelDekaden.Controls("TDekadenÜbersicht3").Text = Get_All_Dekaden_Auswahl(30, 39, False)
            PanelDekaden.Controls("TDekadenÜbersicht4").Text = Get_All_Dekaden_Auswahl(40, 49, False)
            PanelDekaden.Controls("TDekadenÜbersicht5").Text = Get_All_Dekaden_Auswahl(50, 59, False)
            PanelDekaden.Controls("TDekadenÜbersicht6").Text = Get_All_Dekaden_Auswahl(60, 69, False)
        End If

    End Function
    ''' <summary>
    ''' Counts the displayed draws, columns 1 to ZiehungenAnzeigeCount of ZiehungenArrAnzeige, in
    ''' which at least MinZahlen of the 20 numbers in rows 3 to 22 fall between Low and High
    ''' inclusive. For example, with Low 10, High 19 and MinZahlen 3, a draw containing 11, 15 and
    ''' 19 gives ZahlMatch 3 and adds 1 to iLuck. With MinZahlen 0 every draw counts.
    ''' </summary>
    Private Function Get_Zahl(Low As Integer, High As Integer, MinZahlen As Integer, Optional Siebzig As Boolean = False) As Integer
        Dim iLuck As Integer = 0
        Dim iIndex2 As Integer
        Dim ZahlMatch As Integer = 0

        If Siebzig = False Then
            ' Draws are indexed from 1 here, unlike DataKenoArray, which starts at 0. A
            ' ZiehungenAnzeigeCount of 0 leaves the loop empty and the result 0.
            For iIndex2 = 1 To ZiehungenAnzeigeCount
                If ZiehungenArrAnzeige(3, iIndex2) >= Low And ZiehungenArrAnzeige(3, iIndex2) <= High Then
                    ZahlMatch += 1
                End If
                If ZiehungenArrAnzeige(4, iIndex2) >= Low And ZiehungenArrAnzeige(4, iIndex2) <= High Then
                    ZahlMatch += 1
                End If
                If ZiehungenArrAnzeige(5, iIndex2) >= Low And ZiehungenArrAnzeige(5, iIndex2) <= High Then
                    ZahlMatch += 1
                End If
                If ZiehungenArrAnzeige(6, iIndex2) >= Low And ZiehungenArrAnzeige(6, iIndex2) <= High Then
                    ZahlMatch += 1
                End If
                If ZiehungenArrAnzeige(7, iIndex2) >= Low And ZiehungenArrAnzeige(7, iIndex2) <= High Then
                    ZahlMatch += 1
                End If
                If ZiehungenArrAnzeige(8, iIndex2) >= Low And ZiehungenArrAnzeige(8, iIndex2) <= High Then
                    ZahlMatch += 1
                End If
                If ZiehungenArrAnzeige(9, iIndex2) >= Low And ZiehungenArrAnzeige(9, iIndex2) <= High Then
                    ZahlMatch += 1
                End If
                If ZiehungenArrAnzeige(10, iIndex2) >= Low And ZiehungenArrAnzeige(10, iIndex2) <= High Then
                    ZahlMatch += 1
                End If
                If ZiehungenArrAnzeige(11, iIndex2) >= Low And ZiehungenArrAnzeige(11, iIndex2) <= High Then
                    ZahlMatch += 1
                End If
                If ZiehungenArrAnzeige(12, iIndex2) >= Low And ZiehungenArrAnzeige(12, iIndex2) <= High Then
                    ZahlMatch += 1
                End If
                If ZiehungenArrAnzeige(13, iIndex2) >= Low And ZiehungenArrAnzeige(13, iIndex2) <= High Then
                    ZahlMatch += 1
                End If
                If ZiehungenArrAnzeige(14, iIndex2) >= Low And ZiehungenArrAnzeige(14, iIndex2) <= High Then
                    ZahlMatch += 1
                End If
                If ZiehungenArrAnzeige(15, iIndex2) >= Low And ZiehungenArrAnzeige(15, iIndex2) <= High Then
                    ZahlMatch += 1
                End If
                If ZiehungenArrAnzeige(16, iIndex2) >= Low And ZiehungenArrAnzeige(16, iIndex2) <= High Then
                    ZahlMatch += 1
                End If
                If ZiehungenArrAnzeige(17, iIndex2) >= Low And ZiehungenArrAnzeige(17, iIndex2) <= High Then
                    ZahlMatch += 1
                End If
                If ZiehungenArrAnzeige(18, iIndex2) >= Low And ZiehungenArrAnzeige(18, iIndex2) <= High Then
                    ZahlMatch += 1
                End If
                If ZiehungenArrAnzeige(19, iIndex2) >= Low And ZiehungenArrAnzeige(19, iIndex2) <= High Then
                    ZahlMatch += 1
                End If
                If ZiehungenArrAnzeige(20, iIndex2) >= Low And ZiehungenArrAnzeige(20, iIndex2) <= High Then
                    ZahlMatch += 1
                End If
                If ZiehungenArrAnzeige(21, iIndex2) >= Low And ZiehungenArrAnzeige(21, iIndex2) <= High Then
                    ZahlMatch += 1
                End If
                If ZiehungenArrAnzeige(22, iIndex2) >= Low And ZiehungenArrAnzeige(22, iIndex2) <= High Then
                    ZahlMatch += 1
                End If

                ' A draw either counts once or not at all, however many numbers exceed the
                ' minimum.
                If ZahlMatch >= MinZahlen Then
                    iLuck += 1
                End If

                ' Resetting per draw keeps hits from carrying over into the next draw.
                ZahlMatch = 0
            Next
        Else
            ' Same count as above, except that a drawn 70 also counts as a hit whatever Low and
            ' High are. With the 1 to 9 band, a draw holding 3, 7 and 70 scores 3.
            For iIndex2 = 1 To ZiehungenAnzeigeCount
                If (ZiehungenArrAnzeige(3, iIndex2) >= Low And ZiehungenArrAnzeige(3, iIndex2) <= High) Or ZiehungenArrAnzeige(3, iIndex2) = 70 Then
                    ZahlMatch += 1
                End If
                If (ZiehungenArrAnzeige(4, iIndex2) >= Low And ZiehungenArrAnzeige(4, iIndex2) <= High) Or ZiehungenArrAnzeige(4, iIndex2) = 70 Then
                    ZahlMatch += 1
                End If
                If (ZiehungenArrAnzeige(5, iIndex2) >= Low And ZiehungenArrAnzeige(5, iIndex2) <= High) Or ZiehungenArrAnzeige(5, iIndex2) = 70 Then
                    ZahlMatch += 1
                End If
                If (ZiehungenArrAnzeige(6, iIndex2) >= Low And ZiehungenArrAnzeige(6, iIndex2) <= High) Or ZiehungenArrAnzeige(6, iIndex2) = 70 Then
                    ZahlMatch += 1
                End If
                If (ZiehungenArrAnzeige(7, iIndex2) >= Low And ZiehungenArrAnzeige(7, iIndex2) <= High) Or ZiehungenArrAnzeige(7, iIndex2) = 70 Then
                    ZahlMatch += 1
                End If
                If (ZiehungenArrAnzeige(8, iIndex2) >= Low And ZiehungenArrAnzeige(8, iIndex2) <= High) Or ZiehungenArrAnzeige(8, iIndex2) = 70 Then
                    ZahlMatch += 1
                End If
                If (ZiehungenArrAnzeige(9, iIndex2) >= Low And ZiehungenArrAnzeige(9, iIndex2) <= High) Or ZiehungenArrAnzeige(9, iIndex2) = 70 Then
                    ZahlMatch += 1
                End If
                If (ZiehungenArrAnzeige(10, iIndex2) >= Low And ZiehungenArrAnzeige(10, iIndex2) <= High) Or ZiehungenArrAnzeige(10, iIndex2) = 70 Then
                    ZahlMatch += 1
                End If
                If (ZiehungenArrAnzeige(11, iIndex2) >= Low And ZiehungenArrAnzeige(11, iIndex2) <= High) Or ZiehungenArrAnzeige(11, iIndex2) = 70 Then
                    ZahlMatch += 1
                End If
                If (ZiehungenArrAnzeige(12, iIndex2) >= Low And ZiehungenArrAnzeige(12, iIndex2) <= High) Or ZiehungenArrAnzeige(12, iIndex2) = 70 Then
                    ZahlMatch += 1
                End If
                If (ZiehungenArrAnzeige(13, iIndex2) >= Low And ZiehungenArrAnzeige(13, iIndex2) <= High) Or ZiehungenArrAnzeige(13, iIndex2) = 70 Then
                    ZahlMatch += 1
                End If
                If (ZiehungenArrAnzeige(14, iIndex2) >= Low And ZiehungenArrAnzeige(14, iIndex2) <= High) Or ZiehungenArrAnzeige(14, iIndex2) = 70 Then
                    ZahlMatch += 1
                End If
                If (ZiehungenArrAnzeige(15, iIndex2) >= Low And ZiehungenArrAnzeige(15, iIndex2) <= High) Or ZiehungenArrAnzeige(15, iIndex2) = 70 Then
                    ZahlMatch += 1
                End If
                If (ZiehungenArrAnzeige(16, iIndex2) >= Low And ZiehungenArrAnzeige(16, iIndex2) <= High) Or ZiehungenArrAnzeige(16, iIndex2) = 70 Then
                    ZahlMatch += 1
                End If
                If (ZiehungenArrAnzeige(17, iIndex2) >= Low And ZiehungenArrAnzeige(17, iIndex2) <= High) Or ZiehungenArrAnzeige(17, iIndex2) = 70 Then
                    ZahlMatch += 1
                End If
                If (ZiehungenArrAnzeige(18, iIndex2) >= Low And ZiehungenArrAnzeige(18, iIndex2) <= High) Or ZiehungenArrAnzeige(18, iIndex2) = 70 Then
                    ZahlMatch += 1
                End If
                If (ZiehungenArrAnzeige(19, iIndex2) >= Low And ZiehungenArrAnzeige(19, iIndex2) <= High) Or ZiehungenArrAnzeige(19, iIndex2) = 70 Then
                    ZahlMatch += 1
                End If
                If (ZiehungenArrAnzeige(20, iIndex2) >= Low And ZiehungenArrAnzeige(20, iIndex2) <= High) Or ZiehungenArrAnzeige(20, iIndex2) = 70 Then
                    ZahlMatch += 1
                End If
                If (ZiehungenArrAnzeige(21, iIndex2) >= Low And ZiehungenArrAnzeige(21, iIndex2) <= High) Or ZiehungenArrAnzeige(21, iIndex2) = 70 Then
                    ZahlMatch += 1
                End If
                If (ZiehungenArrAnzeige(22, iIndex2) >= Low And ZiehungenArrAnzeige(22, iIndex2) <= High) Or ZiehungenArrAnzeige(22, iIndex2) = 70 Then
                    ZahlMatch += 1
                End If

                If ZahlMatch >= MinZahlen Then
                    iLuck += 1
                End If

                ZahlMatch = 0
            Next

        End If
        ' The result counts draws, not hits, so it never exceeds ZiehungenAnzeigeCount.
        Return iLuck
    End Function
End Class
