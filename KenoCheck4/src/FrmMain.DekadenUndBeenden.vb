' Counts how many drawn numbers fall in a range, either over all loaded draws or over only the
' draws on display, with an option to also count the number 70. It exports the Keno grid to an XML
' file while a progress bar tracks the rows. It checks for a newer program version by comparing
' dotted version strings part by part. On closing, the form only hides unless AppClosing is set,
' saves the display settings and user colors to the current user's registry, and may start a
' downloaded installer.
Imports KenoCheck4.ModPublicRibbon
Imports Microsoft.Win32
Imports System.Xml
Imports KenoCheck4.ModDataBase
Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'Analyse Auswertung: Zahlen aus allen Dekaden und 70er Feld erfassen, wenn dabei
    Private Function Get_All_Dekaden(Low As Integer, High As Integer, Optional Siebziger As Boolean = False) As Integer
        ' Sums, over draw columns 0 through ZiehungenCount, how many of the 20 values in rows 3 to
        ' 22 of DataKenoArray lie within Low..High, both bounds inclusive. The result counts
        ' single numbers, not draws. Example: Low=1, High=10, with two draws holding 3 and 4 such
        ' numbers, gives 7.
        Dim d As Integer
        Dim numSuccess As Integer = 0
        Get_All_Dekaden = 0
        ' The loop starts at 0 and includes ZiehungenCount, so ZiehungenCount+1 columns are read.
        For d = 0 To ZiehungenCount
            If DataKenoArray(3, d) >= Low And DataKenoArray(3, d) <= High Then numSuccess = numSuccess + 1
            If DataKenoArray(4, d) >= Low And DataKenoArray(4, d) <= High Then numSuccess = numSuccess + 1
            If DataKenoArray(5, d) >= Low And DataKenoArray(5, d) <= High Then numSuccess = numSuccess + 1
            If DataKenoArray(6, d) >= Low And DataKenoArray(6, d) <= High Then numSuccess = numSuccess + 1
            If DataKenoArray(7, d) >= Low And DataKenoArray(7, d) <= High Then numSuccess = numSuccess + 1
            If DataKenoArray(8, d) >= Low And DataKenoArray(8, d) <= High Then numSuccess = numSuccess + 1
            If DataKenoArray(9, d) >= Low And DataKenoArray(9, d) <= High Then numSuccess = numSuccess + 1
            If DataKenoArray(10, d) >= Low And DataKenoArray(10, d) <= High Then numSuccess = numSuccess + 1
            If DataKenoArray(11, d) >= Low And DataKenoArray(11, d) <= High Then numSuccess = numSuccess + 1
            If DataKenoArray(12, d) >= Low And DataKenoArray(12, d) <= High Then numSuccess = numSuccess + 1
            If DataKenoArray(13, d) >= Low And DataKenoArray(13, d) <= High Then numSuccess = numSuccess + 1
            If DataKenoArray(14, d) >= Low And DataKenoArray(14, d) <= High Then numSuccess = numSuccess + 1
            If DataKenoArray(15, d) >= Low And DataKenoArray(15, d) <= High Then numSuccess = numSuccess + 1
            If DataKenoArray(16, d) >= Low And DataKenoArray(16, d) <= High Then numSuccess = numSuccess + 1
            If DataKenoArray(17, d) >= Low And DataKenoArray(17, d) <= High Then numSuccess = numSuccess + 1
            If DataKenoArray(18, d) >= Low And DataKenoArray(18, d) <= High Then numSuccess = numSuccess + 1
            If DataKenoArray(19, d) >= Low And DataKenoArray(19, d) <= High Then numSuccess = numSuccess + 1
            If DataKenoArray(20, d) >= Low And DataKenoArray(20, d) <= High Then numSuccess = numSuccess + 1
            If DataKenoArray(21, d) >= Low And DataKenoArray(21, d) <= High Then numSuccess = numSuccess + 1
            If DataKenoArray(22, d) >= Low And DataKenoArray(22, d) <= High Then numSuccess = numSuccess + 1
            ' Each value equal to 70 adds one more hit on top of the range test, so with Low=61
            ' and High=70 a drawn 70 is counted twice.
            If Siebziger Then
                If DataKenoArray(3, d) = 70 Then numSuccess = numSuccess + 1
                If DataKenoArray(4, d) = 70 Then numSuccess = numSuccess + 1
                If DataKenoArray(5, d) = 70 Then numSuccess = numSuccess + 1
                If DataKenoArray(6, d) = 70 Then numSuccess = numSuccess + 1
                If DataKenoArray(7, d) = 70 Then numSuccess = numSuccess + 1
                If DataKenoArray(8, d) = 70 Then numSuccess = numSuccess + 1
                If DataKenoArray(9, d) = 70 Then numSuccess = numSuccess + 1
                If DataKenoArray(10, d) = 70 Then numSuccess = numSuccess + 1
                If DataKenoArray(11, d) = 70 Then numSuccess = numSuccess + 1
                If DataKenoArray(12, d) = 70 Then numSuccess = numSuccess + 1
                If DataKenoArray(13, d) = 70 Then numSuccess = numSuccess + 1
                If DataKenoArray(14, d) = 70 Then numSuccess = numSuccess + 1
                If DataKenoArray(15, d) = 70 Then numSuccess = numSuccess + 1
                If DataKenoArray(16, d) = 70 Then numSuccess = numSuccess + 1
                If DataKenoArray(17, d) = 70 Then numSuccess = numSuccess + 1
                If DataKenoArray(18, d) = 70 Then numSuccess = numSuccess + 1
                If DataKenoArray(19, d) = 70 Then numSuccess = numSuccess + 1
                If DataKenoArray(20, d) = 70 Then numSuccess = numSuccess + 1
                If DataKenoArray(21, d) = 70 Then numSuccess = numSuccess + 1
                If DataKenoArray(22, d) = 70 Then numSuccess = numSuccess + 1
            End If
        Next
        Get_All_Dekaden = numSuccess
    End Function
    'Analyse Auswertung: Zahlen aus allen Dekaden und 70er Feld erfassen, wenn dabei
    Private Function Get_All_Dekaden_Auswahl(Low As Integer, High As Integer, Optional Siebziger As Boolean = False) As Integer
        ' Applies the same counting to ZiehungenArrAnzeige, the draws on display, but over columns
        ' 1 to ZiehungenAnzeigeCount. Column 0 is never read, and a count of 0 returns 0.
        Dim d As Integer
        Dim numSuccess As Integer = 0
        Get_All_Dekaden_Auswahl = 0
        For d = 1 To ZiehungenAnzeigeCount
            If ZiehungenArrAnzeige(3, d) >= Low And ZiehungenArrAnzeige(3, d) <= High Then numSuccess = numSuccess + 1
            If ZiehungenArrAnzeige(4, d) >= Low And ZiehungenArrAnzeige(4, d) <= High Then numSuccess = numSuccess + 1
            If ZiehungenArrAnzeige(5, d) >= Low And ZiehungenArrAnzeige(5, d) <= High Then numSuccess = numSuccess + 1
            If ZiehungenArrAnzeige(6, d) >= Low And ZiehungenArrAnzeige(6, d) <= High Then numSuccess = numSuccess + 1
            If ZiehungenArrAnzeige(7, d) >= Low And ZiehungenArrAnzeige(7, d) <= High Then numSuccess = numSuccess + 1
            If ZiehungenArrAnzeige(8, d) >= Low And ZiehungenArrAnzeige(8, d) <= High Then numSuccess = numSuccess + 1
            If ZiehungenArrAnzeige(9, d) >= Low And ZiehungenArrAnzeige(9, d) <= High Then numSuccess = numSuccess + 1
            If ZiehungenArrAnzeige(10, d) >= Low And ZiehungenArrAnzeige(10, d) <= High Then numSuccess = numSuccess + 1
            If ZiehungenArrAnzeige(11, d) >= Low And ZiehungenArrAnzeige(11, d) <= High Then numSuccess = numSuccess + 1
            If ZiehungenArrAnzeige(12, d) >= Low And ZiehungenArrAnzeige(12, d) <= High Then numSuccess = numSuccess + 1
            If ZiehungenArrAnzeige(13, d) >= Low And ZiehungenArrAnzeige(13, d) <= High Then numSuccess = numSuccess + 1
            If ZiehungenArrAnzeige(14, d) >= Low And ZiehungenArrAnzeige(14, d) <= High Then numSuccess = numSuccess + 1
            If ZiehungenArrAnzeige(15, d) >= Low And ZiehungenArrAnzeige(15, d) <= High Then numSuccess = numSuccess + 1
            If ZiehungenArrAnzeige(16, d) >= Low And ZiehungenArrAnzeige(16, d) <= High Then numSuccess = numSuccess + 1
            If ZiehungenArrAnzeige(17, d) >= Low And ZiehungenArrAnzeige(17, d) <= High Then numSuccess = numSuccess + 1
            If ZiehungenArrAnzeige(18, d) >= Low And ZiehungenArrAnzeige(18, d) <= High Then numSuccess = numSuccess + 1
            If ZiehungenArrAnzeige(19, d) >= Low And ZiehungenArrAnzeige(19, d) <= High Then numSuccess = numSuccess + 1
            If ZiehungenArrAnzeige(20, d) >= Low And ZiehungenArrAnzeige(20, d) <= High Then numSuccess = numSuccess + 1
            If ZiehungenArrAnzeige(21, d) >= Low And ZiehungenArrAnzeige(21, d) <= High Then numSuccess = numSuccess + 1
            If ZiehungenArrAnzeige(22, d) >= Low And ZiehungenArrAnzeige(22, d) <= High Then numSuccess = numSuccess + 1
            ' As above, a 70 inside Low..High adds two hits when Siebziger is set.
            If Siebziger Then
                If ZiehungenArrAnzeige(3, d) = 70 Then numSuccess = numSuccess + 1
                If ZiehungenArrAnzeige(4, d) = 70 Then numSuccess = numSuccess + 1
                If ZiehungenArrAnzeige(5, d) = 70 Then numSuccess = numSuccess + 1
                If ZiehungenArrAnzeige(6, d) = 70 Then numSuccess = numSuccess + 1
                If ZiehungenArrAnzeige(7, d) = 70 Then numSuccess = numSuccess + 1
                If ZiehungenArrAnzeige(8, d) = 70 Then numSuccess = numSuccess + 1
                If ZiehungenArrAnzeige(9, d) = 70 Then numSuccess = numSuccess + 1
                If ZiehungenArrAnzeige(10, d) = 70 Then numSuccess = numSuccess + 1
                If ZiehungenArrAnzeige(11, d) = 70 Then numSuccess = numSuccess + 1
                If ZiehungenArrAnzeige(12, d) = 70 Then numSuccess = numSuccess + 1
                If ZiehungenArrAnzeige(13, d) = 70 Then numSuccess = numSuccess + 1
                If ZiehungenArrAnzeige(14, d) = 70 Then numSuccess = numSuccess + 1
                If ZiehungenArrAnzeige(15, d) = 70 Then numSuccess = numSuccess + 1
                If ZiehungenArrAnzeige(16, d) = 70 Then numSuccess = numSuccess + 1
                If ZiehungenArrAnzeige(17, d) = 70 Then numSuccess = numSuccess + 1
                If ZiehungenArrAnzeige(18, d) = 70 Then numSuccess = numSuccess + 1
                If ZiehungenArrAnzeige(19, d) = 70 Then numSuccess = numSuccess + 1
                If ZiehungenArrAnzeige(20, d) = 70 Then numSuccess = numSuccess + 1
                If ZiehungenArrAnzeige(21, d) = 70 Then numSuccess = numSuccess + 1
                If ZiehungenArrAnzeige(22, d) = 70 Then numSuccess = numSuccess + 1
            End If
        Next
        Get_All_Dekaden_Auswahl = numSuccess
    End Function

    ''' <summary>
    ''' Writes a root KC3DB element that holds one element per grid row, named "Date" plus the text
    ''' of cell 0, with child elements N1..N21 carrying cells 1..21. True is returned only after the
    ''' whole document has been written. If an exception occurs, it propagates once the Finally
    ''' block has run.
    ''' </summary>
    Private Function Write_ZiehungenXML(ByVal Filename As String) As Boolean
        ' Creates or overwrites the file at Filename with UTF-8 encoding.
        Dim xtw As New XmlTextWriter(Filename, System.Text.Encoding.UTF8)
        Dim i, k As Integer
        ' The argument True writes standalone="yes" into the XML declaration.
        xtw.WriteStartDocument(True)
        xtw.Formatting = Formatting.Indented
        xtw.Indentation = 1
        xtw.WriteStartElement("KC3DB")
        ' The bar's value runs from 0 to RowCount-1, one row per step.
        PBar1.Maximum = GridKeno.RowCount
        PBar1.Visible = True
        Try
            For i = 0 To GridKeno.RowCount - 1
                PBar1.Value = i
                ' Every row needs a value in cells 0 through 21, because ToString is called on
                ' each cell's Value.
                xtw.WriteStartElement("Date" & GridKeno.Rows(i).Cells(0).Value.ToString)
                ' Exactly 21 number children are written, so the grid needs at least 22 columns.
                For k = 1 To 21
                    xtw.WriteStartElement("N" & CStr(k))
                    xtw.WriteString(GridKeno.Rows(i).Cells(k).Value.ToString)
                    xtw.WriteEndElement()
                Next
                xtw.WriteEndElement()
            Next
            xtw.WriteEndElement()
            ' Any elements still open are closed and the document is finished.
            xtw.WriteEndDocument()
            Write_ZiehungenXML = True
        Finally
            ' Runs even on failure, so the file handle is released and the progress bar is hidden.
            xtw.Close()
            PBar1.Visible = False
        End Try
    End Function

    'Module Update
    Private Sub CheckUpdate()
        ' Shows CPro2 while Get_Update supplies the latest version string, then compares it with
        ' Application.ProductVersion. Only a newer version shows lblDownload. Otherwise lblUpdates
        ' is hidden.
        Dim aktVersion As String
        Try
            CPro2.Visible = True
            aktVersion = Get_Update()
            If IsNewVersion(Application.ProductVersion, aktVersion) Then
                lblUpdates.Text = "Neue Version vorhanden! (" & aktVersion & ")"
                CPro2.Visible = False
                lblDownload.Visible = True
            Else
                lblUpdates.Visible = False
                CPro2.Visible = False
            End If
        Catch
            lblUpdates.Text = "Fehler bei Serververbindung!"
            CPro2.Visible = False
        End Try
    End Sub
    ''' <summary>
    ''' Compares the dotted parts from left to right as numbers, and the first part that differs
    ''' decides the result. Example: "4.2.10" against "4.3.0": 4 equals 4, then 3-2=1&gt;0, so True.
    ''' "4.10" against "4.9" gives 9-10&lt;0, so False, since the parts are compared numerically
    ''' rather than as text.
    ''' </summary>
    Private Function IsNewVersion(ByVal sCurrent As String, ByVal sNew As String) As Boolean
        Dim v1 As String()
        Dim v2 As String()
        Dim i As Integer
        Dim j As Double

        IsNewVersion = False

        ' An empty or blank string on either side gives False.
        If Trim(sCurrent) = "" Or Trim(sNew) = "" Then Exit Function

        v1 = Split(sCurrent, ".")
        v2 = Split(sNew, ".")

        ' Strings with different part counts, such as "4.2" and "4.2.1", are never treated as
        ' newer.
        If Not UBound(v1) = UBound(v2) Then Exit Function

        For i = 0 To UBound(v1)
            ' Val reads only the leading digits of each part, so a part like "3a" counts as 3 and
            ' a non-numeric part counts as 0.
            j = Val(v2(i)) - Val(v1(i))
            ' A lower part means the offered version is older, so the loop stops with False.
            If j < 0 Then
                Exit For
            ElseIf j = 0 Then
                ' Equal parts move on to the next part. If all parts are equal, the result stays
                ' False.
                GoTo NextCycle
            ElseIf j > 0 Then
                IsNewVersion = True
                Exit For
            End If
NextCycle:
        Next
    End Function

    Private Sub FrmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' When the user closes the window and AppClosing is not set, the close is cancelled and
        ' the form is only hidden. Other close reasons go through.
        If e.CloseReason = CloseReason.UserClosing And Not AppClosing Then
            e.Cancel = True
            Me.Hide()
        End If

        'create a new subKey
        Dim rkey As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE", True)
        ' CreateSubKey opens the key if it already exists. The returned handles are closed at
        ' once, since only the existence of the keys is needed.
        rkey.CreateSubKey("CYRELIN\KENOCHECK4").Close()
        rkey.CreateSubKey("CYRELIN\KENOCHECK4\Settings").Close()
        rkey.Close()
        ' Reopens the Settings key for writing. Registry key names are case-insensitive, so this
        ' is the key created above.
        rkey = Registry.CurrentUser.OpenSubKey("Software\CYRELIN\KENOCHECK4\Settings", True)
        ' These values are saved even when the close was cancelled, so every hide also stores the
        ' current settings.
        rkey.SetValue("ColorStyle", ColorStyle)
        rkey.SetValue("ViewStyle", AnzeigeReihenfolge)
        rkey.SetValue("ShowColors", ShowColors)
        ' ToArgb stores each color as one 32-bit integer including alpha, which Color.FromArgb can
        ' turn back into the same color.
        rkey.SetValue("UC1", UserColor1.ToArgb)
        rkey.SetValue("UC2", UserColor2.ToArgb)
        rkey.SetValue("UC3", UserColor3.ToArgb)
        rkey.SetValue("UC4", UserColor4.ToArgb)
        rkey.SetValue("UC5", UserColor5.ToArgb)
        rkey.SetValue("UC6", UserColor6.ToArgb)
        rkey.SetValue("UC7", UserColor7.ToArgb)
        rkey.SetValue("UC8", UserColor8.ToArgb)
        rkey.SetValue("UC9", UserColor9.ToArgb)
        rkey.SetValue("UC10", UserColor10.ToArgb)

        rkey.Close()

        ' The installer starts only after the registry values are written and closed, so the
        ' current settings are saved before setup runs, and only when the program really ends.
        If UpdateReadyToInstall And Not e.Cancel Then
            ' If setup.exe is missing, the program closes without starting an installer and
            ' without a message.
            If File.Exists(KenoUserFolder + "\setup.exe") Then
                Process.Start(KenoUserFolder + "\setup.exe")
            End If
        End If

    End Sub

End Class
