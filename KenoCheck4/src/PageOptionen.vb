' Options page that loads the shared settings into its controls and writes them back on save.
' InitOptions fills the combo boxes and sets the check boxes from shared values, and btnSave_Click
' copies the controls back into those values. The save handler also resets the main form's
' auto-update timer and writes the values under the current user's Software registry key. The
' theme is applied and stored through the VB settings store as soon as its selection changes.
Imports Microsoft.Win32
Imports System.IO

Public Class PageOptionen

    Public Sub InitOptions()

        CoTheme.Items.Add("Dark")
        CoTheme.Items.Add("White")
        CoTheme.Items.Add("Blue")

        If GetSetting("KenoCheck4", "Theme", "ID", "") <> vbNullString Then
            ' The stored theme ID is used directly as a list index, so it must be 0, 1 or 2 for
            ' the three items added above.
            CoTheme.SelectedIndex = CLng(GetSetting("KenoCheck4", "Theme", "ID", ""))
        Else
            CoTheme.SelectedIndex = 0

        End If
        ' Automatisches programm Update
        If AutomatischesProgrammUpdate = 1 Then
            CkAutoUpdates.Checked = True
        End If

        If AutomatischesZahlenUpdate = 1 Then
            CKAutoZiehungen.Checked = True
        End If

        ' autom. Ziehung Intervall
        CoMinutes.Items.Add("10")
        CoMinutes.Items.Add("11")
        CoMinutes.Items.Add("12")
        CoMinutes.Items.Add("13")
        CoMinutes.Items.Add("14")
        CoMinutes.Items.Add("15")
        CoMinutes.Items.Add("16")
        CoMinutes.Items.Add("17")
        CoMinutes.Items.Add("18")
        CoMinutes.Items.Add("19")
        CoMinutes.Items.Add("20")

        ' WaitMinutesIndex is an index, not a minute count: index 0 selects "10" and index 10
        ' selects "20".
        CoMinutes.SelectedIndex = WaitMinutesIndex


        CoDataBaseSource.Items.Add("Standard")
        CoDataBaseSource.Items.Add("Alternative Quelle 1")
        CoDataBaseSource.Items.Add("Alternative Quelle 2")

        CoDataBaseSource.SelectedIndex = DataBaseSource


        txtPath.Text = UserDataBasePath

        ' Zeit für die Ziehung vorgeben (Default 19:10:00)
        For icount = 0 To 23
            ' Zero-padding makes each item's text match its position, so index 7 holds "07". This
            ' lets the draw time's parts be used directly as indexes below.
            CoHour.Items.Add(Add_Zeros(icount.ToString))
        Next
        For icount = 0 To 59
            CoMinute.Items.Add(Add_Zeros(icount.ToString))
        Next

        ' With no saved draw time, 19:10:00 is used, which selects hour 19 and minute 10.
        If DrawDate = "" Then
            DrawDate = "19:10:00"
        End If

        If ServerProtokollierung = True Then
            ckServerProt.Checked = True
        End If

        If ShowZiehungsMessage = 1 Then
            CkShowKenoZiehung.Checked = True
        End If

        ' For "19:10:00", Val gives 19 and 10, which are also the indexes of "19" and "10" in the
        ' hour and minute lists.
        Dim vtemp() As String = Split(DrawDate, ":")

        CoHour.SelectedIndex = Val(vtemp(0))
        CoMinute.SelectedIndex = Val(vtemp(1))

    End Sub

    ''' <summary>
    ''' Pads one-digit strings with a leading zero and returns two-digit strings unchanged. The
    ''' callers only pass 0 to 59.
    ''' </summary>
    Private Function Add_Zeros(ByVal sVal As String) As String
        Select Case Len(sVal)
            Case 1
                Add_Zeros = "0" & sVal
            Case 2
                Add_Zeros = sVal
        End Select
    End Function

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        If CkAutoUpdates.Checked = True Then
            AutomatischesProgrammUpdate = 1
        Else
            AutomatischesProgrammUpdate = 0
        End If

        If CKAutoZiehungen.Checked = True Then
            AutomatischesZahlenUpdate = 1
        Else
            AutomatischesZahlenUpdate = 0
        End If

        If ckServerProt.Checked = True Then
            ServerProtokollierung = True
        Else
            ServerProtokollierung = False
        End If

        DataBaseSource = CoDataBaseSource.SelectedIndex
        WaitMinutesIndex = CoMinutes.SelectedIndex

        ' The interval is in milliseconds. Index 5 gives 5 * 60000 + 600000 = 900000 ms, or 15
        ' minutes, which matches the item "15".
        FrmMain.tmrAutoUpdate.Interval = WaitMinutesIndex * 60000 + 600000

        Dim regKey As RegistryKey

        ' The Settings subkey is created first, so the writable open on the next path finds it.
        regKey = Registry.CurrentUser.OpenSubKey("SOFTWARE", True)
        regKey.CreateSubKey("CYRELIN\KENOCHECK4").Close()
        regKey.CreateSubKey("CYRELIN\KENOCHECK4\Settings").Close()
        regKey.Close()

        regKey = Registry.CurrentUser.OpenSubKey("Software\CYRELIN\KENOCHECK4\Settings", True)

        regKey.SetValue("AutoUpdateNumbers", AutomatischesZahlenUpdate)
        regKey.SetValue("WaitMinutesIndex", WaitMinutesIndex)

        If CkShowKenoZiehung.Checked = True Then
            ShowZiehungsMessage = 1
        Else
            ShowZiehungsMessage = 0
        End If

        regKey.SetValue("ShowZiehungsMessage", ShowZiehungsMessage)

        regKey.SetValue("AutoUpdateApp", AutomatischesProgrammUpdate)

        ' Only text other than "Default" that names an existing file is stored. Any other
        ' non-empty text keeps the previous path.
        If txtPath.Text <> "Default" And File.Exists(txtPath.Text) Then
            UserDataBasePath = txtPath.Text
            regKey.SetValue("DataBasePath", UserDataBasePath)
        End If

        ' Wenn der textfeldwert leer ist Datenbank auf Default
        ' die lokale Datenbank wird später geladen...
        If Len(txtPath.Text) = 0 Then
            UserDataBasePath = ""
            regKey.SetValue("DataBasePath", UserDataBasePath)
        End If

        ' The draw time is built from the visible combo texts, and the seconds are always "00".
        DrawDate = CoHour.Text & ":" & CoMinute.Text & ":00"

        regKey.SetValue("DrawDate", DrawDate)

        regKey.Close()

    End Sub

    Private Sub btnExplore_Click(sender As Object, e As EventArgs) Handles btnExplore.Click
        ' Any error in the dialog jumps to L0 and leaves txtPath unchanged.
        On Error GoTo L0

        cmdlg1.Title = "Tippschein öffnen..."
        cmdlg1.Filter = "KenoCheck 3 Tipp|*.KC3"
        cmdlg1.FileName = ""

        cmdlg1.ShowDialog()

        ' FileName was cleared before the dialog opened, so it is still empty on cancel and the
        ' path stays as it was.
        If cmdlg1.FileName <> "" Then txtPath.Text = cmdlg1.FileName


L0:
        If Err.Number <> 0 Then

            Exit Sub
        End If


    End Sub

    Private Sub CoTheme_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CoTheme.SelectedIndexChanged

        ' Setting SelectedIndex in InitOptions also runs this handler, so the loaded theme is
        ' applied and saved again at that point.
        FrmMain.ChangeTheme(CoTheme.SelectedIndex)


        SaveSetting("KenoCheck4", "Theme", "ID", CoTheme.SelectedIndex)

    End Sub

    Private Sub CkServerProt_CheckedChanged(sender As Object, e As EventArgs) Handles ckServerProt.CheckedChanged

    End Sub

    Private Sub ckServerProt_Click(sender As Object, e As EventArgs) Handles ckServerProt.Click
        ' The shared flag changes on the click itself, before Save is pressed.
        If ckServerProt.Checked = True Then
            ServerProtokollierung = True
        Else
            ServerProtokollierung = False
        End If
    End Sub


    Private Sub PageOptionen_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
