''' <summary>
''' Edits Keno tip slips stored in the shared three-dimensional TippsArr, whose first index holds 0
''' to 69 for the numbers 1 to 70, the second the field (0 to 4 for CoSpiel, 6 for slip data) and
''' the third the slip chosen in CoSchein. A number counts as picked when its entry is "1"; row 70
''' of each field stores the CoTyp index, and row 70 of column 6 stores the slip date. Paint_Tipp
''' draws the 7-column grid straight onto PicTipp and records each box position in PTipBox, which
''' CheckPosition uses to turn mouse clicks back into numbers. Painting and some combo handlers do
''' nothing until Shown sets Loadfinished, so every draw requested during Load is skipped. Most
''' handlers change TippsArr, set TippChanged and then call Paint_Tipp.
''' </summary>
Public Class FrmTipp
    ''' <summary>
    ''' Columns 1 and 2 hold the top-left pixel of box n (1 to 70) as written by Paint_Tipp; column
    ''' 0 mirrors the 0/1 pick state written by the click and clear handlers.
    ''' </summary>
    Dim PTipBox(70, 5) As Integer
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Drawing made through CreateGraphics is lost whenever the control repaints, so activation and
    ''' focus events redraw the grid.
    ''' </summary>
    Private Sub FrmTipp_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Paint_Tipp()
    End Sub

    Private Sub FrmTipp_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        Paint_Tipp()
    End Sub

    Private Sub FrmTipp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        Set_Theme(Me)
        Make_Ribbon_Window(Ribbon)

        'Comte Combos und Probflächen füllen
        CoModusAuto.Items.Add("Zufall")
        ' CoModusAuto has only the "Zufall" entry; btnErstellen acts only when index 0 is
        ' selected.
        CoModusAuto.SelectedIndex = 0
        CoModus.Items.Add("Manuell")
        CoModus.Items.Add("Automatisch")
        ' Selecting index 0 raises CoModus_SelectedIndexChanged, which hides the automatic-mode
        ' controls from the start.
        CoModus.SelectedIndex = 0

        For i = 1 To 5
            CoSpiel.Items.Add(i)
        Next
        ' Index 0 to 4 stands for fields 1 to 5; the change handler only clears PTipBox column 0
        ' here because Loadfinished is still False.
        CoSpiel.SelectedIndex = 0
        For i = 2 To 10
            CoTyp.Items.Add(i)
        Next
        ' CoTyp lists the types 2 to 10, so SelectedIndex is the type minus 2; index 3 means type
        ' 5, and that index is what row 70 of TippsArr stores.
        CoTyp.SelectedIndex = 0
        ' UBound needs TippsArr to be dimensioned before the form loads; the list gets UBound
        ' entries, so an upper bound of 1 lists one slip, index 0.
        For i = 1 To UBound(TippsArr, 3)
            CoSchein.Items.Add(i)
        Next

        ' Selecting a slip raises CoSchein_SelectedIndexChanged, which loads the slip's type and
        ' date into the controls.
        If CoSchein.Items.Count > 0 Then CoSchein.SelectedIndex = 0

        ' The path label prefers the user file, then the default file if it was saved, else a
        ' placeholder text.
        If gblTippDataBaseFileUser <> "" Then
            LPath.Text = gblTippDataBaseFileUser
        Else
            If gblTippSaved = True Then
                LPath.Text = gblTippDataBaseFile
            Else
                LPath.Text = "Noch nicht gespeichert!"
            End If
        End If

        TippsArr(70, 6, CoSchein.SelectedIndex) = TDatum.Text

        ' A stored user database replaces the whole TippsArr, so the slip list is rebuilt because
        ' the slip count can differ.
        If IO.File.Exists(UserDataBasePath) Then
            If Read_Tipp_DB_XML(UserDataBasePath) = True Then
                TippChanged = False
                LPath.Text = UserDataBasePath

                CoSchein.Items.Clear()
                For i = 1 To UBound(TippsArr, 3)
                    CoSchein.Items.Add(i)
                Next
                If CoSchein.Items.Count > 0 Then CoSchein.SelectedIndex = 0
            End If
        End If


        ' Loadfinished is still False here, so nothing is drawn; the first visible grid comes from
        ' FrmTipp_Shown.
        Paint_Tipp()
    End Sub
    ''' <summary>
    ''' Lays the 70 boxes out in rows of 7 at a 30-pixel pitch with 25-pixel squares, red for picked
    ''' and gray otherwise; number 9 falls in row 1, column 1 at (30, 30), number 70 at (180, 270).
    ''' It then repaints PicSchein and frames the current field on it.
    ''' </summary>
    Private Sub Paint_Tipp()
        Dim xindex2 As Integer
        Dim x As Integer
        Dim y As Integer
        Dim iSpalte As Integer
        Dim iZeile As Integer
        Dim iZahl As Integer
        Dim fnt As Font
        Dim MyBrush As SolidBrush
        Dim MyBrush1 As SolidBrush
        Dim MyBrushFont As SolidBrush
        Dim g As Graphics
        Dim sf As StringFormat

        If Loadfinished = False Then Exit Sub

        fnt = New Font("Arial", 12)
        MyBrush = New SolidBrush(Color.Gray)
        MyBrush1 = New SolidBrush(Color.Red)
        MyBrushFont = New SolidBrush(Color.Black)
        sf = New StringFormat()

        ' Graphics from CreateGraphics is not kept by the control, which is why so many events
        ' call this method again.
        g = PicTipp.CreateGraphics()
        x = 0 'Start-X-Position für die Kästchen
        y = 0 'Start-Y-Position für die Kästchen
        iSpalte = 0 'Spalte
        iZeile = 0 'Zeile

        'Erster Wert muss gesetzt werden da er nur wenn er True ist gemalt wird
        PTipBox(0, 1) = x ' Damit ein Wert gespichert ist da sonst error
        PTipBox(0, 2) = y ' Damit ein Wert gespichert ist da sonst error

        For iZahl = 1 To 70
            ' After 7 boxes the column count resets and drawing moves 30 pixels down to the next
            ' row.
            If iSpalte = 7 Then
                iSpalte = 0
                x = 0
                y = y + 30
                iZeile = iZeile + 1
            End If


            ' Positions are stored before the row guard so CheckPosition finds every drawn box;
            ' iZeile counts finished rows, and 70 boxes fill rows 0 to 9.
            PTipBox(iZahl, 1) = x ' Damit ein Wert gespichert ist da sonst error
            PTipBox(iZahl, 2) = y ' Damit ein Wert gespichert ist da sonst error
            'Kästchen mal setzen
            If iZeile = 10 Then Exit For
            ' One-digit numbers are shifted 5 pixels right and two-digit numbers 1 pixel, so the
            ' text sits roughly centred in the 25-pixel box.
            If iZahl < 10 Then
                xindex2 = 5
            Else
                xindex2 = 1
            End If

            ' Number iZahl is stored at index iZahl - 1 of the selected field and slip.
            If TippsArr(iZahl - 1, CoSpiel.SelectedIndex, CoSchein.SelectedIndex) = "1" Then
                '                                     Color, X,   Y, Breit, Hoch
                g.FillRectangle(MyBrush1, New Rectangle(x, y, 25, 25))
            Else
                g.FillRectangle(MyBrush, New Rectangle(x, y, 25, 25))
            End If
            'Zahlen zentriert reinschreiben
            '                     String, Font, Color, X,         Y,         Format
            g.DrawString(iZahl.ToString, fnt, MyBrushFont, x + xindex2, y + 3, sf)

            x = x + 30
            iSpalte = iSpalte + 1
        Next
        'Scheinchen anstupsen
        PicSchein.Refresh()
        g.Dispose()
        g = PicSchein.CreateGraphics()
        xindex2 = 5
        ' Each case is the left edge of one field's column on PicSchein; any other index, such as
        ' -1, leaves the frame at x = 5.
        Select Case CoSpiel.SelectedIndex
            Case 0
                xindex2 = 40
            Case 1
                xindex2 = 115
            Case 2
                xindex2 = 190
            Case 3
                xindex2 = 267
            Case 4
                xindex2 = 344
        End Select
        g.DrawRectangle(Pens.Red, New Rectangle(xindex2, 5, 64, 160))

        ' Every font, brush and format created above is disposed on each call, since this method
        ' runs very often.
        fnt.Dispose()
        MyBrush.Dispose()
        MyBrush1.Dispose()
        MyBrushFont.Dispose()
        sf.Dispose()
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Any runtime error while reading jumps to L0, so the handler ends silently and leaves the
    ''' label and list unchanged.
    ''' </summary>
    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        Dim x As Integer

        On Error GoTo L0

        'Lesen
        cmdlg1.Title = "Tippschein öffnen..."
        cmdlg1.Filter = "KenoCheck 3 Tipp|*.KC3"
        ' A cancelled dialog ends the handler without touching the loaded slips.
        If cmdlg1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If cmdlg1.FileName <> "" Then
            ' Only a successful read clears TippChanged, shows the new path and rebuilds the slip
            ' list for the new slip count.
            If (Read_Tipp_DB_XML(cmdlg1.FileName) = True) Then
                TippChanged = False
                LPath.Text = cmdlg1.FileName

                CoSchein.Items.Clear()
                For x = 1 To UBound(TippsArr, 3)
                    CoSchein.Items.Add(x)
                Next
                If CoSchein.Items.Count > 0 Then CoSchein.SelectedIndex = 0

                Paint_Tipp()
            End If
        End If
Exit Sub
L0:
    End Sub
    ''' <summary>
    ''' Scans the raw bytes of a file for the marker FF 02 00, which starts a slip, then FE 02 00,
    ''' which starts a field, and inside a field for FD 02 00 followed by a value byte. Slips count
    ''' from 1, fields from 1 to at most 5, and positions from 1 to 70, each step moving one byte
    ''' forward.
    ''' </summary>
    Private Sub Open_Tipp(ByVal sFilename As String)
        Dim byFile() As Byte
        Dim x, y, z As Long
        Dim iSchein As Integer
        Dim ygesamt As Integer
        Dim zjetzt As Integer
        Dim iKenoID(3) As Long

        byFile = IO.File.ReadAllBytes(sFilename)

        iKenoID(0) = byFile(2)
        iKenoID(1) = byFile(3)

        For x = 1 To UBound(byFile, 1) - 3
            If byFile(x) = &HFF And byFile(x + 1) = &H2 And byFile(x + 2) = &H0 Then iSchein += 1
        Next

        iSchein = 0
        ' The scan stops 4 bytes before the end so the three marker bytes and the value byte after
        ' them stay inside the array.
        For y = 0 To UBound(byFile, 1) - 4
            x = y
            If byFile(x) = &HFF And byFile(x + 1) = &H2 And byFile(x + 2) = &H0 Then
                iSchein += 1

                ygesamt = 0
                x = x + 3

                For z = y To UBound(byFile, 1) - 4 'so z komisch manchmal kommen da wohl verklemmer hintreten
                    If byFile(x) = &HFE And byFile(x + 1) = &H2 And byFile(x + 2) = &H0 Then '<<<<<<<<Kenoschein
                        ygesamt += 1

                        zjetzt = 1
                        Do
                            If byFile(x) = &HFD And byFile(x + 1) = &H2 And byFile(x + 2) = &H0 Then
                                ' Only values below 71 are stored, as a one-character string; a
                                ' stored value moves the cursor one byte further.
                                If byFile(x + 3) < 71 Then
                                    TippsArr(zjetzt, ygesamt, iSchein) = Chr(byFile(x + 3))
                                    x = x + 1
                                End If
                                x += 2
                            End If
                            x = x + 1
                            zjetzt = zjetzt + 1
                        Loop Until zjetzt > 70

                        ' Reading a slip stops after its fifth field.
                        If ygesamt = 5 Then Exit For
                    End If
                Next
            End If
        Next

        CoSchein.Items.Clear()

        ' This list counts from 0 to UBound, so it gets one entry more than the lists built
        ' elsewhere.
        For z = 0 To UBound(TippsArr, 3)
            CoSchein.Items.Add(z + 1)
        Next
        If CoSchein.Items.Count > 0 Then CoSchein.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' After confirmation the database is replaced by one empty slip; the grid is redrawn whatever
    ''' the answer.
    ''' </summary>
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        Dim x As Integer

        If MsgBox("Sind Sie sicher das Sie eine neue Tippdatenbank erstellen wollen?(Geöffnete Datenbank wird geschlossen!", MsgBoxStyle.YesNo, "Datenbank schließen?") = MsgBoxResult.Yes Then
            ' ReDim without Preserve drops all earlier slips, leaving every entry Nothing.
            ReDim TippsArr(71, 6, 1)
            For x = 0 To 5
                ' Row 70 set to "0" gives fields 0 to 5 the CoTyp index 0, i.e. Keno type 2; the
                ' date in column 6 stays empty.
                TippsArr(70, x, 0) = "0"
            Next

            CoSchein.Items.Clear() 'CoSchein wird gelöscht

            For x = 1 To UBound(TippsArr, 3)
                CoSchein.Items.Add(x)
            Next
            If CoSchein.Items.Count > 0 Then CoSchein.SelectedIndex = 0

            ' Changing these indexes raises their change handlers, which reload type and date for
            ' field 1.
            CoSpiel.SelectedIndex = 0       'Auf 1 gesetzt
            CoTyp.SelectedIndex = 0         'Auf 1 gesetzt
            gblTippDataBaseFileUser = ""
            LPath.Text = "Noch nicht gespeichert!"
            gblTippSaved = False
        End If
        Paint_Tipp()

    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        FrmDemo.Show()
    End Sub
    ''' <summary>
    ''' Manual mode hides the random-fill button and its mode combo; automatic mode shows them.
    ''' </summary>
    Private Sub CoModus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CoModus.SelectedIndexChanged
        Select Case CoModus.SelectedIndex
            Case 0
                btnErstellen.Visible = False
                CoModusAuto.Visible = False
                LModusAuto.Visible = False
            Case 1
                btnErstellen.Visible = True
                CoModusAuto.Visible = True
                LModusAuto.Visible = True
        End Select
    End Sub
	
    Private Sub FrmTipp_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
    End Sub
    ''' <summary>
    ''' Returns the 1-based number whose 25-pixel box contains the point, using the positions
    ''' Paint_Tipp stored, else 0; a click at (35, 40) hits box 9 at (30, 30), while the 4-pixel
    ''' gaps between boxes return 0.
    ''' </summary>
    Private Function CheckPosition(x As Integer, y As Integer) As Integer
        Dim z As Integer

        For z = 1 To 70
            If x >= PTipBox(z, 1) And x <= PTipBox(z, 1) + 25 Then
                If y >= PTipBox(z, 2) And y <= PTipBox(z, 2) + 25 Then
                    Return z
                End If
            End If
        Next
        Return 0
    End Function
    Private Sub PicTipp_GotFocus(sender As Object, e As EventArgs) Handles PicTipp.GotFocus
        Paint_Tipp()
    End Sub

    ''' <summary>
    ''' Toggles the clicked number in the current field and slip, then counts all picks. If the
    ''' count exceeds the type shown in CoTyp, the pick is undone and TippChanged is left alone;
    ''' with type 5 and five picks, a sixth click gives 6 &gt; 5 and is reverted.
    ''' </summary>
    Private Sub PicTipp_MouseDown(sender As Object, e As MouseEventArgs) Handles PicTipp.MouseDown
        Dim x As Integer
        Dim xindex As Integer
        Dim MyTippInt() As Integer
        Dim xTyp As Integer

        xTyp = 0
        xindex = CheckPosition(e.X, e.Y)
        If xindex = 0 Then Exit Sub
        'alle ausschalten
        For x = 0 To 69
            ' PTipBox column 0 is refreshed from the stored picks before the toggle.
            PTipBox(x, 0) = Val(TippsArr(x, CoSpiel.SelectedIndex, CoSchein.SelectedIndex))
        Next
        'niedriger als Kenotyp
        If TippsArr(xindex - 1, CoSpiel.SelectedIndex, CoSchein.SelectedIndex) = "1" Then
            TippsArr(xindex - 1, CoSpiel.SelectedIndex, CoSchein.SelectedIndex) = "0"
            PTipBox(xindex - 1, 0) = 0
        Else
            'Anzeigen
            TippsArr(xindex - 1, CoSpiel.SelectedIndex, CoSchein.SelectedIndex) = "1"
            PTipBox(xindex - 1, 0) = 1

        End If
        'testen ob Kenotyp
        For x = 0 To 69
            If TippsArr(x, CoSpiel.SelectedIndex, CoSchein.SelectedIndex) = "1" Then xTyp += 1
        Next
        'Kenotyp überschritten
        If xTyp > Val(CoTyp.Text) Then
            TippsArr(xindex - 1, CoSpiel.SelectedIndex, CoSchein.SelectedIndex) = "0"
            PTipBox(xindex - 1, 0) = 0
            Paint_Tipp()
            Exit Sub
        End If
        Paint_Tipp()
        TippChanged = True
    End Sub

    ''' <summary>
    ''' Loads the chosen slip's type index and date into the controls, redraws, and updates the "n
    ''' von m" label, where m is UBound of the slip dimension.
    ''' </summary>
    Private Sub CoSchein_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CoSchein.SelectedIndexChanged
        Dim x As Integer

        ' CoTyp must already be filled so that the stored index below can be selected.
        If CoTyp.Items.Count = 0 Then Exit Sub
        'Leeren wegen Löschen Tippfeld Tipptyp soll behalten bleiben
        For x = 1 To 70
            PTipBox(x, 0) = 0
        Next
        If IsNumeric(TippsArr(70, CoSpiel.SelectedIndex, CoSchein.SelectedIndex)) Then
            ' Setting the index raises CoTyp_SelectedIndexChanged, which writes the same index
            ' back into row 70.
            CoTyp.SelectedIndex = TippsArr(70, CoSpiel.SelectedIndex, CoSchein.SelectedIndex)
        End If
        If TippsArr(70, 6, CoSchein.SelectedIndex) <> "" Then TDatum.Text = TippsArr(70, 6, CoSchein.SelectedIndex)
        Paint_Tipp()
        LTippschein.Text = "Tippschein " & CoSchein.SelectedIndex + 1 & " von " & UBound(TippsArr, 3)
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Dim indicator As Integer
        Dim iold As Integer

        ' ReDim Preserve can only resize the last dimension, which is why slips use the third
        ' index; the new slip's entries start as Nothing.
        ReDim Preserve TippsArr(71, 6, UBound(TippsArr, 3) + 1)
        iold = CoSchein.SelectedIndex
        For indicator = 0 To 69
            PTipBox(indicator, 0) = 0
        Next

        CoSchein.Items.Clear()                      'CoSchein wird gelöscht
        For indicator = 1 To UBound(TippsArr, 3)
            CoSchein.Items.Add(indicator)
        Next
        ' With no selection and exactly one listed slip, the first slip is selected; otherwise the
        ' previous selection is kept.
        If iold = -1 And UBound(TippsArr, 3) = 1 Then
            CoSchein.SelectedIndex = 0
        Else
            CoSchein.SelectedIndex = iold
        End If
        LTippschein.Text = "Tippschein " & CoSchein.SelectedIndex + 1 & " von " & UBound(TippsArr, 3)
        TippChanged = True

        Paint_Tipp()
    End Sub

    ''' <summary>
    ''' Removes the selected slip by copying all other slips, in order, into Tarr and then back into
    ''' a TippsArr one slip smaller. With upper bound 3 and slip 1 deleted, slips 0, 2 and 3 become
    ''' 0, 1 and 2 and the bound becomes 2.
    ''' </summary>
    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        Dim indicator As Integer
        Dim currentZ As Integer
        Dim currentY As Integer
        Dim Tarr(,,) As Object
        Dim zNeu As Integer
        Dim iold As Integer

        If MsgBox("Wollen Sie den aktuellen Tippschein löschen?", vbYesNo) = vbYes Then
            iold = CoSchein.SelectedIndex
            ' Nothing is deleted when the list shows only one slip or no slip is selected.
            If UBound(TippsArr, 3) = 1 Or iold = -1 Then Exit Sub

            ReDim Tarr(71, 6, UBound(TippsArr, 3))

            For currentZ = 0 To 71
                For currentY = 0 To 6
                    TippsArr(currentZ, currentY, iold) = "6"
                Next
            Next

            For indicator = 0 To UBound(TippsArr, 3)

                If indicator = iold Then
                    Continue For
                End If
                For currentY = 0 To 6
                    For currentZ = 0 To 71
                        Tarr(currentZ, currentY, zNeu) = TippsArr(currentZ, currentY, indicator)
                    Next
                Next
                ' zNeu advances only for copied slips, closing the gap left by the deleted one.
                zNeu += 1
            Next

            ' The new upper bound is the old one minus 1.
            ReDim TippsArr(71, 6, UBound(Tarr, 3) - 1)
            For indicator = 0 To UBound(TippsArr, 3)
                For currentY = 0 To 6
                    For currentZ = 0 To 71
                        TippsArr(currentZ, currentY, indicator) = Tarr(currentZ, currentY, indicator)
                    Next
                Next
            Next


            CoSchein.Items.Clear()
            For indicator = 1 To UBound(TippsArr, 3)
                CoSchein.Items.Add(indicator)
            Next
            ' Selection moves to the slip before the deleted one, or to the first slip.
            CoSchein.SelectedIndex = Math.Max(iold - 1, 0)

            LTippschein.Text = "Tippschein " & CoSchein.SelectedIndex + 1 & " von " & UBound(TippsArr, 3)
            TippChanged = True

            Paint_Tipp()
        End If


    End Sub

    ''' <summary>
    ''' Random mode clears numbers 1 to 70 of the current field and then sets as many distinct
    ''' numbers as the displayed Keno type; a draw that hits a number already set jumps back to
    ''' Start and draws again.
    ''' </summary>
    Private Sub btnErstellen_Click(sender As Object, e As EventArgs) Handles btnErstellen.Click
        Dim x, y, Ktyp, a As Integer

        If CoModusAuto.SelectedIndex = 0 Then
            For x = 0 To 69
                TippsArr(x, CoSpiel.SelectedIndex, CoSchein.SelectedIndex) = ""
            Next
            ' This redraw shows the cleared field before the new picks are set.
            Paint_Tipp()

            'Kenotyp auslesen
            Ktyp = Val(CoTyp.Text)
            'Randomwerte schreiben
            For x = 1 To Ktyp
Start:
                a = GetRandomNum(1, 70)
                'Bereits vorhandenen Wert testen
                For y = 0 To 69
                    'Wert neuziehen
                    If TippsArr(a - 1, CoSpiel.SelectedIndex, CoSchein.SelectedIndex) = "1" Then GoTo Start
                Next
                'Wert ist noch nicht vorhanden jetzt eintragen
                TippsArr(a - 1, CoSpiel.SelectedIndex, CoSchein.SelectedIndex) = "1"

            Next
        End If

        TippChanged = True
        Paint_Tipp()
    End Sub
    ''' <summary>
    ''' Randomize reseeds on every call; Rnd lies in [0, 1), so Int(Rnd * (Max - Min + 1) + Min)
    ''' gives Min to Max inclusive, e.g. Rnd = 0.999 with 1 and 70 gives Int(70.93) = 70.
    ''' </summary>
    Private Function GetRandomNum(ByVal Min As Long, ByVal Max As Long) As Long
        'Get a random number
        Randomize()
        'Return the random number
        Return CLng(Int(Rnd() * (Max - Min + 1) + Min))
    End Function

    Private Sub CoSpiel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CoSpiel.SelectedIndexChanged
        Dim x As Integer

        'Leeren
        For x = 0 To 69
            PTipBox(x, 0) = 0
        Next
        ' During load only the clearing above runs; type, date and drawing wait until Shown.
        If Loadfinished = False Then Exit Sub
        ' The stored CoTyp index of the newly selected field is restored, and the redraw moves the
        ' red frame on PicSchein.
        If IsNumeric(TippsArr(70, CoSpiel.SelectedIndex, CoSchein.SelectedIndex)) Then
            CoTyp.SelectedIndex = TippsArr(70, CoSpiel.SelectedIndex, CoSchein.SelectedIndex)
        End If
        If TippsArr(70, 6, CoSchein.SelectedIndex) <> "" Then TDatum.Text = TippsArr(70, 6, CoSchein.SelectedIndex)
        Paint_Tipp()


    End Sub

    Private Sub CoTyp_Click(sender As Object, e As EventArgs) Handles CoTyp.Click

    End Sub

    ''' <summary>
    ''' Pressing the type combo clears all picks of the current field, even when the type is then
    ''' left unchanged.
    ''' </summary>
    Private Sub CoTyp_MouseDown(sender As Object, e As MouseEventArgs) Handles CoTyp.MouseDown
        Dim currentz As Integer

        For currentz = 0 To 69
            PTipBox(currentz, 0) = 0
        Next
        For currentz = 0 To 69
            TippsArr(currentz, CoSpiel.SelectedIndex, CoSchein.SelectedIndex) = ""
        Next
    End Sub

    Private Sub CoTyp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CoTyp.SelectedIndexChanged
        ' Only changes made after Shown are stored, so filling the combo during Load writes
        ' nothing into TippsArr.
        If Loadfinished = True Then
            TippsArr(70, CoSpiel.SelectedIndex, CoSchein.SelectedIndex) = CoTyp.SelectedIndex
            If TippsArr(70, 6, CoSchein.SelectedIndex) <> "" Then TDatum.Text = TippsArr(70, 6, CoSchein.SelectedIndex)
            Paint_Tipp()
        End If
    End Sub

    Private Sub TDatum_ValueChanged(sender As Object, e As EventArgs) Handles TDatum.ValueChanged
        ' The date is kept per slip in row 70 of column 6.
        TippsArr(70, 6, CoSchein.SelectedIndex) = TDatum.Text
        Paint_Tipp()

    End Sub

    Private Sub FrmTipp_ResizeEnd(sender As Object, e As EventArgs) Handles MyBase.ResizeEnd
        Paint_Tipp()
    End Sub
    ''' <summary>
    ''' False until the form is first shown; Paint_Tipp and the CoSpiel and CoTyp handlers check it.
    ''' </summary>
    Dim Loadfinished As Boolean
    Private Sub FrmTipp_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' This is the first point where the grid is actually drawn.
        Loadfinished = True
        Paint_Tipp()
    End Sub

    Private Sub PicTipp_Click(sender As Object, e As EventArgs) Handles PicTipp.Click

    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        FrmDemo.Show()
    End Sub
    ''' <summary>
    ''' Prints a heading with the current time, then for each field with picks a title line and a
    ''' line with the type and the picked numbers. The slip is taken from CoSchein.Text minus 1, so
    ''' "1" means index 0; picks 3 and 17 with stored index 3 print "Kenotyp 5   Mein Tipp: 3,17,".
    ''' </summary>
    Private Sub MyDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim MyFont, hBold As Font
        Dim X As Single = e.MarginBounds.Left
        Dim Y As Single = e.MarginBounds.Top
        Dim lineHeight As Single
        Dim stext As String
        Dim iFeld As Integer
        Dim iZahl As Integer


        MyFont = New Font("Arial", 10)
        hBold = New Font("Arial", 12, FontStyle.Bold)
        lineHeight = MyFont.GetHeight(e.Graphics)

        'überschrift
        e.Graphics.DrawString("Ausdruck vom " & Now, hBold, _
          Brushes.Black, X, Y)


        ' Two line heights of space follow the heading.
        Y += lineHeight
        Y += lineHeight

        ' Column 6 is scanned as well, and the text is reset only after a field has been printed.
        ' Row 70 holds the field's Keno type (list index, type minus 2), not a number.
        For iFeld = 0 To 6
            For iZahl = 0 To 69
                If TippsArr(iZahl, iFeld, Val(CoSchein.Text) - 1) = "1" Then stext = stext & iZahl + 1 & ","
            Next
            If Len(stext) > 0 Then
                'Kopfzeile Tippfeld setzen
                e.Graphics.DrawString("Tippfeld " & (iFeld + 1).ToString, hBold, _
                 Brushes.Black, X, Y)
                Y += lineHeight
                'Kopfzeile 2
                e.Graphics.DrawString("Kenotyp " & Val(TippsArr(70, iFeld, Val(CoSchein.Text) - 1)) + 2 & "   Mein Tipp: " & stext, MyFont, _
                 Brushes.Black, X, Y)
                Y += lineHeight
                stext = ""
            End If
        Next


    End Sub

    ''' <summary>
    ''' Each repaint of PicTipp redraws the grid, so the boxes stay visible after the control is
    ''' invalidated.
    ''' </summary>
    Private Sub PicTipp_Paint(sender As Object, e As PaintEventArgs) Handles PicTipp.Paint
        Paint_Tipp()
    End Sub

    ''' <summary>
    ''' Repaints once and then disables the timer, so each start of Timer1 gives a single redraw.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Paint_Tipp()
        Timer1.Enabled = False
    End Sub
End Class
