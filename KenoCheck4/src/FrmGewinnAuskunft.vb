''' <summary>
''' Looks up the Keno draw for the date in DTPicker1 in DataKenoArray, shows its twenty numbers and
''' five Plus 5 digits, and scores a tip the user types in against that draw. Changing the date,
''' either directly or with the back and forward buttons, runs Find_Ziehung, which blanks and
''' whitens the draw fields, whitens the pick fields and refills the draw from the matching record.
''' The type combo sets how many pick fields are visible and clears them, and each pick is clamped
''' to 1–70 when it loses focus. btnAuswerten needs a complete tip and a loaded draw, colors hits
''' green and the matching Plus 5 tail yellow, then passes the hit count, type and stake to
''' GewinnErmittlung and the tip digits to GewinnPlus5, which write their results into LGewinn and
''' LPlus5. The text boxes themselves hold all state between these steps, and many are reached by
''' names built from a prefix and an index, so their names and containers must stay as they are.
''' </summary>
Public Class FrmGewinnAuskunft
    ''' <summary>
    ''' Runs once when the form opens. Each combo is filled before its SelectedIndex is set, because
    ''' setting index 0 on an empty ComboBox raises an exception.
    ''' </summary>
    Private Sub FrmGewinnAuskunft_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Set_Theme(Me)
        Make_Ribbon_Window(Ribbon)
        ' The stake list is 1, 2, 5 and 10 in this order, and GetEinsatz maps the selected index
        ' back to these amounts by position, so the two must change together.
        Me.CoEinsatz.Items.Add("1")
        Me.CoEinsatz.Items.Add("2")
        Me.CoEinsatz.Items.Add("5")
        Me.CoEinsatz.Items.Add("10")
        Me.CoEinsatz.SelectedIndex = 0
        Dim i As Integer
        ' Adds the Keno types 2 to 10, so the type always equals SelectedIndex + 2; for example,
        ' index 3 is type 5. btnAuswerten and CoKenoTyp_SelectedIndexChanged both rely on this
        ' offset.
        For i = 2 To 10
            Me.CoKenoTyp.Items.Add(i.ToString)
        Next i

        ' Moving the index from -1 to 0 raises SelectedIndexChanged, which clears all picks and
        ' leaves only TZahl0 and TZahl1 visible for type 2.
        Me.CoKenoTyp.SelectedIndex = 0
        ' obj is untyped, so ForeColor and BackColor are set through late binding. Me.Controls
        ' lists only the form's direct children, so the text boxes inside GroupBox1, the picks and
        ' the Plus 5 tip, are not recolored here.
        Dim obj
        For Each obj In Me.Controls
            If TypeOf obj Is TextBox Then
                obj.ForeColor = Color.Black
                obj.BackColor = GlobalBackColor
            End If

        Next obj

    End Sub


    ' Schliessen
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)

    End Sub

    Private Sub TT50Plus_KeyPress(sender As Object, e As KeyPressEventArgs)


        Dim b As Integer
        b = Asc(e.KeyChar)
        If Not (b >= Asc("0") And b <= Asc("9")) And Not b = 8 Then
            e.Handled = True

        End If

    End Sub

    'T50 plus KeyPress
    Private Sub T50Plus_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TPlus54.KeyPress, TPlus53.KeyPress, TPlus52.KeyPress, TPlus51.KeyPress, TPlus50.KeyPress
        ' Swallows every key, so the drawn Plus 5 digits cannot be typed over and only
        ' Find_Ziehung writes them.
        e.Handled = True

    End Sub

    ''' <summary>
    ''' Lets through only the digits 0 to 9 and backspace (code 8). Any other character is marked
    ''' handled and never reaches the box. The 1 to 70 range is enforced later, in TZahl_LostFocus.
    ''' </summary>
    Private Sub TZahl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TZahl0.KeyPress, TZahl1.KeyPress, TZahl2.KeyPress, TZahl3.KeyPress, TZahl4.KeyPress, TZahl5.KeyPress, TZahl6.KeyPress, TZahl7.KeyPress, TZahl8.KeyPress, TZahl9.KeyPress


        Dim b As Integer
        ' Asc gives the character code, so the test below is a range check on the codes of "0" to
        ' "9" plus backspace.
        b = Asc(e.KeyChar)
        If Not (b >= Asc("0") And b <= Asc("9")) And Not b = 8 Then
            e.Handled = True

        End If

    End Sub
    'TTPlus5 KeyPress
    Private Sub TTPlus5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TTPlus54.KeyPress, TTPlus53.KeyPress, TTPlus52.KeyPress, TTPlus51.KeyPress, TTPlus50.KeyPress


        ' Same digit-and-backspace filter as the pick fields, applied to the five Plus 5 tip
        ' digits that GewinnPlus5 compares with TPlus50 to TPlus54.
        Dim b As Integer
        b = Asc(e.KeyChar)
        If Not (b >= Asc("0") And b <= Asc("9")) And Not b = 8 Then
            e.Handled = True

        End If

    End Sub

    Private Sub TZiehung_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TZiehung0.KeyPress, TZiehung1.KeyPress, TZiehung2.KeyPress, TZiehung3.KeyPress, TZiehung4.KeyPress, TZiehung5.KeyPress, TZiehung6.KeyPress, TZiehung7.KeyPress, TZiehung8.KeyPress, TZiehung9.KeyPress, TZiehung10.KeyPress, TZiehung11.KeyPress, TZiehung12.KeyPress, TZiehung13.KeyPress, TZiehung14.KeyPress, TZiehung15.KeyPress, TZiehung16.KeyPress, TZiehung17.KeyPress, TZiehung18.KeyPress, TZiehung19.KeyPress
        ' Blocks all typing into the twenty drawn-number fields, which are display only and filled
        ' by Find_Ziehung.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Takes the date as text, refreshes the draw display and returns no value, and callers ignore
    ''' the result. It must have run for the chosen date before btnAuswerten, whose checks and
    ''' comparisons read the fields it fills.
    ''' </summary>
    Public Function Find_Ziehung(sDate As String)
        Dim sTemp() As String
        Dim d As String
        Dim m As String
        Dim y As String
        Dim i As Integer
        ' The picker's DateTime reaches here through an implicit conversion to String in the
        ' current culture; it is read back in that culture and split as day.month.year.
        sTemp = Split(CDate(sDate).ToString("d.M.yyyy"), ".")

        ' Val turns each part into a number, and assigning it back to a String gives plain digits.
        ' Mid keeps at most four characters of the year. For 5 March 2021 this gives d = "5", m =
        ' "3", y = "2021", the values the record rows are compared with below.
        d = Val(sTemp(0))
        m = Val(sTemp(1))
        y = Val(Mid(sTemp(2), 1, 4))
        'Meladung löschen
        For i = 0 To 19
            ' Controls(name) searches only the form's direct children, so TZiehung0 to TZiehung19
            ' and TPlus50 to TPlus54 must sit on the form itself, while the picks are found
            ' through GroupBox1. Clearing first means a date with no record leaves every draw
            ' field empty.
            Me.Controls("TZiehung" & i).BackColor = Color.White
            Me.Controls("TZiehung" & i).Text = ""

        Next i
        'TPlus5 Feldern löschen
        For i = 0 To 4
            ' "TPlus5" & i builds the names TPlus50 to TPlus54.
            Me.Controls("TPlus5" & i).BackColor = Color.White
            Me.Controls("TPlus5" & i).Text = ""

        Next i
        For i = 0 To 9
            ' Only the pick backgrounds are reset here, not their text, so a typed tip survives a
            ' date change and can be scored against the new draw. The Plus 5 tip colors are reset
            ' in btnAuswerten.
            GroupBox1.Controls("TZahl" & i).BackColor = Color.White

        Next i

        ' Linear scan over records 1 to ZiehungenCount, matching year, month and day in rows 2, 1
        ' and 0. The loop never exits early, so when several records carry the same date, the
        ' values of the last one stay on screen.
        For i = 1 To ZiehungenCount
            If DataKenoArray(2, i) = y Then
                If DataKenoArray(1, i) = m Then
                    If DataKenoArray(0, i) = d Then
                        ' Ziehungsnummer eintragen
                        TZiehung0.Text = DataKenoArray(3, i)

                        ' Rows 3 to 22 hold the twenty drawn numbers in order and map one to one
                        ' onto TZiehung0 to TZiehung19.
                        TZiehung1.Text = DataKenoArray(4, i)
                        TZiehung2.Text = DataKenoArray(5, i)
                        TZiehung3.Text = DataKenoArray(6, i)
                        TZiehung4.Text = DataKenoArray(7, i)

                        TZiehung5.Text = DataKenoArray(8, i)
                        TZiehung6.Text = DataKenoArray(9, i)
                        TZiehung7.Text = DataKenoArray(10, i)
                        TZiehung8.Text = DataKenoArray(11, i)
                        TZiehung9.Text = DataKenoArray(12, i)

                        TZiehung10.Text = DataKenoArray(13, i)
                        TZiehung11.Text = DataKenoArray(14, i)
                        TZiehung12.Text = DataKenoArray(15, i)
                        TZiehung13.Text = DataKenoArray(16, i)
                        TZiehung14.Text = DataKenoArray(17, i)

                        TZiehung15.Text = DataKenoArray(18, i)
                        TZiehung16.Text = DataKenoArray(19, i)
                        TZiehung17.Text = DataKenoArray(20, i)
                        TZiehung18.Text = DataKenoArray(21, i)
                        TZiehung19.Text = DataKenoArray(22, i)

                        'PLUS 5 Einer
                        On Error Resume Next
                        ' Row 23 holds the Plus 5 value, split into single characters. Mid past
                        ' the end of the text returns an empty string, so a shorter value leaves
                        ' the last fields empty; for example, "1234" fills only TPlus50 to
                        ' TPlus53.
                        TPlus50.Text = Mid(DataKenoArray(23, i), 1, 1)
                        TPlus51.Text = Mid(DataKenoArray(23, i), 2, 1)
                        TPlus52.Text = Mid(DataKenoArray(23, i), 3, 1)
                        TPlus53.Text = Mid(DataKenoArray(23, i), 4, 1)
                        TPlus54.Text = Mid(DataKenoArray(23, i), 5, 1)
                        ' Restores normal error handling, so failures in the rest of the loop are
                        ' raised again instead of skipped.
                        On Error GoTo 0

                    End If
                End If
            End If
        Next i


    End Function

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        ' DateAdd handles month and year rollovers; for example, 1 March minus one day gives the
        ' last day of February. Assigning Value also raises the picker's ValueChanged event.
        DTPicker1.Value = DateAdd("d", -1, DTPicker1.Value)
        ' The Date is converted to text in the current culture on the way in, and Find_Ziehung
        ' parses it back with CDate in that same culture.
        Find_Ziehung(DTPicker1.Value)
    End Sub

    Private Sub btnForward_Click(sender As Object, e As EventArgs) Handles btnForward.Click
        ' Same as btnBack_Click, one day forward.
        DTPicker1.Value = DateAdd("d", 1, DTPicker1.Value)
        Find_Ziehung(DTPicker1.Value)
    End Sub

    Private Sub DTPicker1_ValueChanged(sender As Object, e As EventArgs) Handles DTPicker1.ValueChanged
        ' Any change of the date, whether from the user or from the buttons, reloads the draw
        ' display.
        Find_Ziehung(DTPicker1.Value)
    End Sub

    ''' <summary>
    ''' Scores the tip against the displayed draw. Both checks come first, so no colors change when
    ''' the tip is incomplete or no draw is loaded. The hit count, the type SelectedIndex + 2 and
    ''' the stake from GetEinsatz then go to GewinnErmittlung, and the tip digits go to GewinnPlus5.
    ''' </summary>
    Private Sub btnAuswerten_Click(sender As Object, e As EventArgs) Handles btnAuswerten.Click
        Dim Treffer As Integer = 0
        Dim i As Integer
        Dim ii As Integer


        ' The type is SelectedIndex + 2, so indices 0 to SelectedIndex + 1 cover exactly the
        ' visible pick fields. For type 5 (index 3), TZahl0 to TZahl4 must all be filled.
        For i = 0 To CoKenoTyp.SelectedIndex + 1
            If GroupBox1.Controls("TZahl" & i).Text = "" Then
                MsgBox("Sie haben Ihren Tipp noch nicht vollständig eingegeben!")
                Exit Sub
            End If
        Next i
        ' Without a draw on the chosen date there is nothing to compare the tip with.
        If TZiehung0.Text = "" Then
            MsgBox("Für das gewählte Datum liegt keine Ziehung vor!")
            Exit Sub
        End If


        ' Clears the colors left by a previous scoring, so only this run's matches are shown.
        For i = 0 To 9
            GroupBox1.Controls("TZahl" & i).BackColor = Color.White
        Next i
        For i = 0 To 19
            Me.Controls("TZiehung" & i).BackColor = Color.White
        Next i
        For i = 0 To 4
            Me.Controls("TPlus5" & i).BackColor = Color.White
            GroupBox1.Controls("TTPlus5" & i).BackColor = Color.White
        Next i

        ' Plus 5 is matched from the last digit backwards, and each further digit counts only
        ' while the one to its right is already yellow, so only an unbroken tail turns yellow.
        ' With drawn 12345, tip 12045 marks only the last two digits, although its first two
        ' digits match as well.
        If TPlus54.Text = TTPlus54.Text Then
            TPlus54.BackColor = Color.Yellow
            TTPlus54.BackColor = Color.Yellow
        End If
        If TPlus53.Text = TTPlus53.Text And TPlus54.BackColor = Color.Yellow Then
            TPlus53.BackColor = Color.Yellow
            TTPlus53.BackColor = Color.Yellow
        End If
        If TPlus52.Text = TTPlus52.Text And TPlus53.BackColor = Color.Yellow Then
            TPlus52.BackColor = Color.Yellow
            TTPlus52.BackColor = Color.Yellow
        End If
        If TPlus51.Text = TTPlus51.Text And TPlus52.BackColor = Color.Yellow Then
            TPlus51.BackColor = Color.Yellow
            TTPlus51.BackColor = Color.Yellow
        End If
        If TPlus50.Text = TTPlus50.Text And TPlus51.BackColor = Color.Yellow Then
            TPlus50.BackColor = Color.Yellow
            TTPlus50.BackColor = Color.Yellow
        End If


        ' All ten pick fields are compared, including hidden ones, which the type change cleared
        ' to "". The comparison is on Text; CheckInput has dropped leading zeros. A drawn number
        ' already green is not counted again for a pick typed twice.
        For i = 0 To 9
            ' Worked case: for type 3 with picks 7, 19 and 33 and a draw containing 7 and 33, the
            ' fields for 7 and 33 turn green on both sides and Treffer ends at 2.
            For ii = 0 To 19
                ' If Gewinnzahl = Ziehungszahl
                If GroupBox1.Controls("TZahl" & i).Text = Me.Controls("TZiehung" & ii).Text And Me.Controls("TZiehung" & ii).BackColor <> Color.Green Then
                    ' Gewinnzahl auf Grün
                    GroupBox1.Controls("TZahl" & i).BackColor = Color.Green
                    ' Gezogene Zahl auf Grün
                    Me.Controls("TZiehung" & ii).BackColor = Color.Green
                    ' Every drawn number matched adds one hit, and this count is the Treffer
                    ' passed to GewinnErmittlung.
                    Treffer = Treffer + 1
                End If
            Next ii

        Next i


        ' Treffer auswerten
        GewinnErmittlung(Treffer, CoKenoTyp.SelectedIndex + 2, GetEinsatz(CoEinsatz.SelectedIndex))

        ' +5 Auswerten
        GewinnPlus5(TTPlus50.Text, TTPlus51.Text, TTPlus52.Text, TTPlus53.Text, TTPlus54.Text)


    End Sub


    ''' <summary>
    ''' Turns the stake combo index into euros by position, matching the order the items were added
    ''' in Load. Any other index, such as -1 with nothing selected, falls back to 1.
    ''' </summary>
    Private Function GetEinsatz(iIndex As Integer) As Integer

        Select Case iIndex
            Case 0
                GetEinsatz = 1
            Case 1
                GetEinsatz = 2
            Case 2
                GetEinsatz = 5
            Case 3
                GetEinsatz = 10
            Case Else
                GetEinsatz = 1
        End Select
    End Function

    ''' <summary>
    ''' Rates the tip digits, first to fifth, against the drawn digits in TPlus50 to TPlus54 and
    ''' writes the result to LPlus5. The return value is never set.
    ''' </summary>
    Private Function GewinnPlus5(Zahl1 As String, Zahl2 As String, Zahl3 As String, Zahl4 As String, Zahl5 As String)
        Dim iGewinn As Integer
        iGewinn = 0
        ' A tip field that is not a number, such as an empty one, stops the rating with a notice.
        ' Or evaluates all five tests, which has no side effects here.
        If Not IsNumeric(Zahl1) Or Not IsNumeric(Zahl2) Or Not IsNumeric(Zahl3) Or Not IsNumeric(Zahl4) Or Not IsNumeric(Zahl5) Then
            LPlus5.Text = "Ihr Gewinn in Plus 5: Keine komplette Plus 5 Zahl eingegeben!"
            Exit Function
        End If

        'Treffer
        If Zahl5 = TPlus54.Text Then
            ' Prizes follow the same tail rule as the yellow marking: the last digit gives 2, the
            ' last two 5, the last three 50, the last four 500, all five 5000. With drawn 12345,
            ' tip 99345 gives 50, and tip 12340 gives nothing despite four matching digits.
            iGewinn = 2
            If Zahl4 = TPlus53.Text Then
                iGewinn = 5
                If Zahl3 = TPlus52.Text Then
                    iGewinn = 50
                    If Zahl2 = TPlus51.Text Then
                        iGewinn = 500
                        If Zahl1 = TPlus50.Text Then
                            iGewinn = 5000
                        End If
                    End If
                End If
            End If
        End If

        If Not iGewinn = 0 Then
            ' Only a nonzero prize is shown as an amount; otherwise the no-win text appears.
            LPlus5.Text = "Ihr Gewinn in Plus 5: " & iGewinn & " €"
        Else
            LPlus5.Text = "Ihr Gewinn in Plus 5: " & "Leider kein Gewinn."
        End If

    End Function

    ''' <summary>
    ''' Looks up the Keno prize for hit count, type and stake and writes it to LGewinn; like
    ''' GewinnPlus5, it returns nothing. lBetrag starts at 0, and any combination not listed, such
    ''' as too few hits, a type outside 2 to 10 or a stake other than 1, 2, 5 or 10, keeps it at 0.
    ''' </summary>
    Private Function GewinnErmittlung(Treffer As Integer, KenoTyp As Integer, Einsatz As Integer)
        Dim lBetrag As Long

        Select Case KenoTyp

            ' Type 2 pays only for 2 hits: 6 per euro, so 6, 12, 30 and 60. Throughout the table,
            ' each prize is the one-euro prize times the stake.
            Case 2
                If Einsatz = 1 Then
                    If Treffer = 2 Then
                        lBetrag = 6
                    End If
                End If
                If Einsatz = 2 Then
                    If Treffer = 2 Then
                        lBetrag = 12
                    End If
                End If
                If Einsatz = 5 Then
                    If Treffer = 2 Then
                        lBetrag = 30
                    End If
                End If
                If Einsatz = 10 Then
                    If Treffer = 2 Then
                        lBetrag = 60
                    End If
                End If


            ' Type 3 pays 1 per euro for 2 hits and 16 per euro for 3 hits; for example, 3 hits at
            ' stake 5 give 80.
            Case 3
                If Einsatz = 1 Then
                    If Treffer = 2 Then
                        lBetrag = 1
                    End If
                    If Treffer = 3 Then
                        lBetrag = 16
                    End If
                End If
                If Einsatz = 2 Then
                    If Treffer = 2 Then
                        lBetrag = 2
                    End If
                    If Treffer = 3 Then
                        lBetrag = 32
                    End If
                End If
                If Einsatz = 5 Then
                    If Treffer = 2 Then
                        lBetrag = 5
                    End If
                    If Treffer = 3 Then
                        lBetrag = 80
                    End If
                End If
                If Einsatz = 10 Then
                    If Treffer = 2 Then
                        lBetrag = 10
                    End If
                    If Treffer = 3 Then
                        lBetrag = 160
                    End If
                End If
            ' Type 4 per euro: 2 hits pay 1, 3 hits pay 2, 4 hits pay 22; at stake 10, 4 hits give
            ' 220.
            Case 4
                If Einsatz = 1 Then
                    If Treffer = 2 Then
                        lBetrag = 1
                    End If
                    If Treffer = 3 Then
                        lBetrag = 2
                    End If
                    If Treffer = 4 Then
                        lBetrag = 22
                    End If
                End If
                If Einsatz = 2 Then
                    If Treffer = 2 Then
                        lBetrag = 2
                    End If
                    If Treffer = 3 Then
                        lBetrag = 4
                    End If
                    If Treffer = 4 Then
                        lBetrag = 44
                    End If
                End If
                If Einsatz = 5 Then
                    If Treffer = 2 Then
                        lBetrag = 5
                    End If
                    If Treffer = 3 Then
                        lBetrag = 10
                    End If
                    If Treffer = 4 Then
                        lBetrag = 110
                    End If
                End If
                If Einsatz = 10 Then
                    If Treffer = 2 Then
                        lBetrag = 10
                    End If
                    If Treffer = 3 Then
                        lBetrag = 20
                    End If
                    If Treffer = 4 Then
                        lBetrag = 220
                    End If
                End If
            ' Type 5 per euro: 3 hits pay 2, 4 hits pay 7, 5 hits pay 100. Fewer than 3 hits win
            ' nothing.
            Case 5
                If Einsatz = 1 Then
                    If Treffer = 3 Then
                        lBetrag = 2
                    End If
                    If Treffer = 4 Then
                        lBetrag = 7
                    End If
                    If Treffer = 5 Then
                        lBetrag = 100
                    End If
                End If
                If Einsatz = 2 Then
                    If Treffer = 3 Then
                        lBetrag = 4
                    End If
                    If Treffer = 4 Then
                        lBetrag = 14
                    End If
                    If Treffer = 5 Then
                        lBetrag = 200
                    End If
                End If
                If Einsatz = 5 Then
                    If Treffer = 3 Then
                        lBetrag = 10
                    End If
                    If Treffer = 4 Then
                        lBetrag = 35
                    End If
                    If Treffer = 5 Then
                        lBetrag = 500
                    End If
                End If
                If Einsatz = 10 Then
                    If Treffer = 3 Then
                        lBetrag = 20
                    End If
                    If Treffer = 4 Then
                        lBetrag = 70
                    End If
                    If Treffer = 5 Then
                        lBetrag = 1000
                    End If
                End If
            ' Type 6 per euro: 3 hits pay 1, 4 hits pay 2, 5 hits pay 15, 6 hits pay 500.
            Case 6
                If Einsatz = 1 Then
                    If Treffer = 3 Then
                        lBetrag = 1
                    End If
                    If Treffer = 4 Then
                        lBetrag = 2
                    End If
                    If Treffer = 5 Then
                        lBetrag = 15
                    End If
                    If Treffer = 6 Then
                        lBetrag = 500
                    End If
                End If
                If Einsatz = 2 Then
                    If Treffer = 3 Then
                        lBetrag = 2
                    End If
                    If Treffer = 4 Then
                        lBetrag = 4
                    End If
                    If Treffer = 5 Then
                        lBetrag = 30
                    End If
                    If Treffer = 6 Then
                        lBetrag = 1000
                    End If
                End If
                If Einsatz = 5 Then
                    If Treffer = 3 Then
                        lBetrag = 5
                    End If
                    If Treffer = 4 Then
                        lBetrag = 10
                    End If
                    If Treffer = 5 Then
                        lBetrag = 75
                    End If
                    If Treffer = 6 Then
                        lBetrag = 2500
                    End If
                End If
                If Einsatz = 10 Then
                    If Treffer = 3 Then
                        lBetrag = 10
                    End If
                    If Treffer = 4 Then
                        lBetrag = 20
                    End If
                    If Treffer = 5 Then
                        lBetrag = 150
                    End If
                    If Treffer = 6 Then
                        lBetrag = 5000
                    End If
                End If
            ' Type 7 per euro: 4 hits pay 1, 5 hits pay 12, 6 hits pay 100, 7 hits pay 1000. Up to
            ' 3 hits win nothing.
            Case 7
                If Einsatz = 1 Then
                    If Treffer = 4 Then
                        lBetrag = 1
                    End If
                    If Treffer = 5 Then
                        lBetrag = 12
                    End If
                    If Treffer = 6 Then
                        lBetrag = 100
                    End If
                    If Treffer = 7 Then
                        lBetrag = 1000
                    End If
                End If
                If Einsatz = 2 Then
                    If Treffer = 4 Then
                        lBetrag = 2
                    End If
                    If Treffer = 5 Then
                        lBetrag = 24
                    End If
                    If Treffer = 6 Then
                        lBetrag = 200
                    End If
                    If Treffer = 7 Then
                        lBetrag = 2000
                    End If
                End If
                If Einsatz = 5 Then
                    If Treffer = 4 Then
                        lBetrag = 5
                    End If
                    If Treffer = 5 Then
                        lBetrag = 60
                    End If
                    If Treffer = 6 Then
                        lBetrag = 500
                    End If
                    If Treffer = 7 Then
                        lBetrag = 5000
                    End If
                End If
                If Einsatz = 10 Then
                    If Treffer = 4 Then
                        lBetrag = 10
                    End If
                    If Treffer = 5 Then
                        lBetrag = 120
                    End If
                    If Treffer = 6 Then
                        lBetrag = 1000
                    End If
                    If Treffer = 7 Then
                        lBetrag = 10000
                    End If
                End If
            ' Type 8 also pays when none of the picks is drawn. Per euro: 0 hits pay 1, 4 hits 1,
            ' 5 hits 2, 6 hits 15, 7 hits 100, 8 hits 10000. So 0 hits at stake 10 shows 10 €.
            Case 8
                If Einsatz = 1 Then
                    If Treffer = 0 Then
                        lBetrag = 1
                    End If
                    If Treffer = 4 Then
                        lBetrag = 1
                    End If
                    If Treffer = 5 Then
                        lBetrag = 2
                    End If
                    If Treffer = 6 Then
                        lBetrag = 15
                    End If
                    If Treffer = 7 Then
                        lBetrag = 100
                    End If
                    If Treffer = 8 Then
                        lBetrag = 10000
                    End If
                End If
                If Einsatz = 2 Then
                    If Treffer = 0 Then
                        lBetrag = 2
                    End If
                    If Treffer = 4 Then
                        lBetrag = 2
                    End If
                    If Treffer = 5 Then
                        lBetrag = 4
                    End If
                    If Treffer = 6 Then
                        lBetrag = 30
                    End If
                    If Treffer = 7 Then
                        lBetrag = 200
                    End If
                    If Treffer = 8 Then
                        lBetrag = 20000
                    End If
                End If
                If Einsatz = 5 Then
                    If Treffer = 0 Then
                        lBetrag = 5
                    End If
                    If Treffer = 4 Then
                        lBetrag = 5
                    End If
                    If Treffer = 5 Then
                        lBetrag = 10
                    End If
                    If Treffer = 6 Then
                        lBetrag = 75
                    End If
                    If Treffer = 7 Then
                        lBetrag = 500
                    End If
                    If Treffer = 8 Then
                        lBetrag = 50000
                    End If
                End If
                If Einsatz = 10 Then
                    If Treffer = 0 Then
                        lBetrag = 10
                    End If
                    If Treffer = 4 Then
                        lBetrag = 10
                    End If
                    If Treffer = 5 Then
                        lBetrag = 20
                    End If
                    If Treffer = 6 Then
                        lBetrag = 150
                    End If
                    If Treffer = 7 Then
                        lBetrag = 1000
                    End If
                    If Treffer = 8 Then
                        lBetrag = 100000
                    End If
                End If
            ' Type 9 per euro: 0 hits pay 2, 5 hits 2, 6 hits 5, 7 hits 20, 8 hits 1000, 9 hits
            ' 50000. 1 to 4 hits win nothing.
            Case 9
                If Einsatz = 1 Then
                    If Treffer = 0 Then
                        lBetrag = 2
                    End If
                    If Treffer = 5 Then
                        lBetrag = 2
                    End If
                    If Treffer = 6 Then
                        lBetrag = 5
                    End If
                    If Treffer = 7 Then
                        lBetrag = 20
                    End If
                    If Treffer = 8 Then
                        lBetrag = 1000
                    End If
                    If Treffer = 9 Then
                        lBetrag = 50000
                    End If
                End If
                If Einsatz = 2 Then
                    If Treffer = 0 Then
                        lBetrag = 4
                    End If
                    If Treffer = 5 Then
                        lBetrag = 4
                    End If
                    If Treffer = 6 Then
                        lBetrag = 10
                    End If
                    If Treffer = 7 Then
                        lBetrag = 40
                    End If
                    If Treffer = 8 Then
                        lBetrag = 2000
                    End If
                    If Treffer = 9 Then
                        lBetrag = 100000
                    End If
                End If
                If Einsatz = 5 Then
                    If Treffer = 0 Then
                        lBetrag = 10
                    End If
                    If Treffer = 5 Then
                        lBetrag = 10
                    End If
                    If Treffer = 6 Then
                        lBetrag = 25
                    End If
                    If Treffer = 7 Then
                        lBetrag = 100
                    End If
                    If Treffer = 8 Then
                        lBetrag = 5000
                    End If
                    If Treffer = 9 Then
                        lBetrag = 250000
                    End If
                End If
                If Einsatz = 10 Then
                    If Treffer = 0 Then
                        lBetrag = 20
                    End If
                    If Treffer = 5 Then
                        lBetrag = 20
                    End If
                    If Treffer = 6 Then
                        lBetrag = 50
                    End If
                    If Treffer = 7 Then
                        lBetrag = 200
                    End If
                    If Treffer = 8 Then
                        lBetrag = 10000
                    End If
                    If Treffer = 9 Then
                        lBetrag = 500000
                    End If
                End If
            ' Type 10 per euro: 0 hits pay 2, 5 hits 2, 6 hits 5, 7 hits 15, 8 hits 100, 9 hits
            ' 1000, 10 hits 100000. The top prize at stake 10 is 1000000, well within a Long.
            Case 10
                If Einsatz = 1 Then
                    If Treffer = 0 Then
                        lBetrag = 2
                    End If
                    If Treffer = 5 Then
                        lBetrag = 2
                    End If
                    If Treffer = 6 Then
                        lBetrag = 5
                    End If
                    If Treffer = 7 Then
                        lBetrag = 15
                    End If
                    If Treffer = 8 Then
                        lBetrag = 100
                    End If
                    If Treffer = 9 Then
                        lBetrag = 1000
                    End If
                    If Treffer = 10 Then
                        lBetrag = 100000
                    End If
                End If
                If Einsatz = 2 Then
                    If Treffer = 0 Then
                        lBetrag = 4
                    End If
                    If Treffer = 5 Then
                        lBetrag = 4
                    End If
                    If Treffer = 6 Then
                        lBetrag = 10
                    End If
                    If Treffer = 7 Then
                        lBetrag = 30
                    End If
                    If Treffer = 8 Then
                        lBetrag = 200
                    End If
                    If Treffer = 9 Then
                        lBetrag = 2000
                    End If
                    If Treffer = 10 Then
                        lBetrag = 200000
                    End If
                End If
                If Einsatz = 5 Then
                    If Treffer = 0 Then
                        lBetrag = 10
                    End If
                    If Treffer = 5 Then
                        lBetrag = 10
                    End If
                    If Treffer = 6 Then
                        lBetrag = 25
                    End If
                    If Treffer = 7 Then
                        lBetrag = 75
                    End If
                    If Treffer = 8 Then
                        lBetrag = 500
                    End If
                    If Treffer = 9 Then
                        lBetrag = 5000
                    End If
                    If Treffer = 10 Then
                        lBetrag = 500000
                    End If
                End If
                If Einsatz = 10 Then
                    If Treffer = 0 Then
                        lBetrag = 20
                    End If
                    If Treffer = 5 Then
                        lBetrag = 20
                    End If
                    If Treffer = 6 Then
                        lBetrag = 50
                    End If
                    If Treffer = 7 Then
                        lBetrag = 150
                    End If
                    If Treffer = 8 Then
                        lBetrag = 1000
                    End If
                    If Treffer = 9 Then
                        lBetrag = 10000
                    End If
                    If Treffer = 10 Then
                        lBetrag = 1000000
                    End If
                End If
        End Select


        ' A zero amount, whether from an unlisted hit count or an unmatched case, shows the no-win
        ' text instead of "0 €".
        If Not lBetrag = 0 Then
            LGewinn.Text = "Ihr Gewinn in Keno: " & lBetrag & " €"
        Else
            LGewinn.Text = "Ihr Gewinn in Keno: " & "Leider kein Gewinn."
        End If
    End Function



    ''' <summary>
    ''' Resets the tip whenever the type changes. All ten picks are emptied, TZahl2 to TZahl9 and
    ''' their labels Label5 to Label12 are hidden, and then the first SelectedIndex of them are
    ''' shown again. TZahl0 and TZahl1 are never hidden, so the visible count is SelectedIndex + 2,
    ''' the type.
    ''' </summary>
    Private Sub CoKenoTyp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CoKenoTyp.SelectedIndexChanged
        TZahl0.Text = ""
        TZahl1.Text = ""
        TZahl2.Text = ""
        TZahl3.Text = ""
        TZahl4.Text = ""
        TZahl5.Text = ""
        TZahl6.Text = ""
        TZahl7.Text = ""
        TZahl8.Text = ""
        TZahl9.Text = ""
        TZahl2.Visible = False
        TZahl3.Visible = False
        TZahl4.Visible = False
        TZahl5.Visible = False
        TZahl6.Visible = False
        TZahl7.Visible = False
        TZahl8.Visible = False
        TZahl9.Visible = False
        Label5.Visible = False
        Label6.Visible = False
        Label7.Visible = False
        Label8.Visible = False
        Label9.Visible = False
        Label10.Visible = False
        Label11.Visible = False
        Label12.Visible = False

        ' Case 0 (type 2) adds nothing, and each later case adds the next field with its label.
        ' For example, index 4 (type 6) shows TZahl2 to TZahl5 with Label5 to Label8.
        Select Case CoKenoTyp.SelectedIndex
            Case 0

            Case 1
                TZahl2.Visible = True
                Label5.Visible = True

            Case 2
                TZahl2.Visible = True
                TZahl3.Visible = True
                Label5.Visible = True
                Label6.Visible = True

            Case 3
                TZahl2.Visible = True
                TZahl3.Visible = True
                TZahl4.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True

            Case 4
                TZahl2.Visible = True
                TZahl3.Visible = True
                TZahl4.Visible = True
                TZahl5.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label8.Visible = True

            Case 5
                TZahl2.Visible = True
                TZahl3.Visible = True
                TZahl4.Visible = True
                TZahl5.Visible = True
                TZahl6.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label8.Visible = True
                Label9.Visible = True

            Case 6
                TZahl2.Visible = True
                TZahl3.Visible = True
                TZahl4.Visible = True
                TZahl5.Visible = True
                TZahl6.Visible = True
                TZahl7.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label8.Visible = True
                Label9.Visible = True
                Label10.Visible = True

            Case 7
                TZahl2.Visible = True
                TZahl3.Visible = True
                TZahl4.Visible = True
                TZahl5.Visible = True
                TZahl6.Visible = True
                TZahl7.Visible = True
                TZahl8.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label8.Visible = True
                Label9.Visible = True
                Label10.Visible = True
                Label11.Visible = True

            Case 8
                TZahl2.Visible = True
                TZahl3.Visible = True
                TZahl4.Visible = True
                TZahl5.Visible = True
                TZahl6.Visible = True
                TZahl7.Visible = True
                TZahl8.Visible = True
                TZahl9.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label8.Visible = True
                Label9.Visible = True
                Label10.Visible = True
                Label11.Visible = True
                Label12.Visible = True

        End Select

    End Sub

    Private Sub TZahl_LostFocus(sender As Object, e As EventArgs) Handles TZahl0.LostFocus, TZahl1.LostFocus, TZahl2.LostFocus, TZahl3.LostFocus, TZahl4.LostFocus, TZahl5.LostFocus, TZahl6.LostFocus, TZahl7.LostFocus, TZahl8.LostFocus, TZahl9.LostFocus
        ' sender is untyped, so Text is read and set through late binding. Each pick is normalized
        ' as soon as it loses focus, before btnAuswerten reads it.
        sender.text = CheckInput(sender.Text)
    End Sub


    Private Function CheckInput(sValue As String) As String

        ' An empty field stays empty, so btnAuswerten's completeness check still catches it.
        If sValue = "" Then
            CheckInput = ""
            Exit Function
        End If

        ' Val reads leading digits only, so "85" gives "70" and "0" gives "1". Text in range is
        ' returned as its number, so "07" becomes "7" like the drawn numbers.
        If Val(sValue) > 70 Then
            CheckInput = "70"
            Exit Function
        End If
        If Val(sValue) < 1 Then
            CheckInput = "1"
            Exit Function
        End If

        ' At this point Val lies between 1 and 70, and CStr turns it back into text for comparison
        ' with the drawn numbers.
        CheckInput = CStr(Val(sValue))
    End Function

    Private Sub TZahl0_TextChanged(sender As Object, e As EventArgs) Handles TZahl0.TextChanged

    End Sub

End Class
