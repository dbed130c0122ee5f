#Region "Imports"
Imports System.Net
Imports System.IO
#End Region

Public Class FrmUpdateNumbers

    ''' <summary>
    ''' Date of the newest stored draw as shown in Label1, in day.month.year form without leading
    ''' zeros. Button2_Click parses it to find where fetching resumes.
    ''' </summary>
    Dim LastDate As String

    Private Sub FrmUpdateNumbers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Set_Theme(Me)
        Make_Ribbon_Window(Ribbon)
        ' Column 1 of DataKenoArray holds the newest draw, with rows 0, 1 and 2 giving its day,
        ' month and year.
        Label1.Text = DataKenoArray(0, 1) & "." & DataKenoArray(1, 1) & "." & DataKenoArray(2, 1)
        LastDate = Label1.Text
    End Sub

    ''' <summary>
    ''' Fetches one day's result from the keno.de result service, shows it in TextBox1 and appends
    ''' it to the two data files unless that day had no draw or is already stored. sDate must be
    ''' "dd.MM.yyyy", since its parts are cut out by fixed position.
    ''' </summary>
    Private Sub UpdateNumbers(sDate As String)
        Dim str As String
        Dim strDay As String
        Dim strMonth As String
        Dim strYear As String
        Dim Request As HttpWebRequest
        Dim Response As HttpWebResponse
        Dim Reader As StreamReader
        Dim Address As String
        Dim Data As String
        Dim pos As Integer
        Dim Datum As String
        Dim Abschnitt As String
        Dim Zahlen() As String
        Dim Plus5() As String
        Dim TempStr As String
        Dim i As Integer
        Dim valDay As String
        Dim ValMonth As String
        Dim valYear As String

        strDay = Mid(sDate, 1, 2)
        strMonth = Mid(sDate, 4, 2)
        strYear = Mid(sDate, 7, 4)

        ' Reorders the date to year-month-day. It is used as both begin and end of the query, so
        ' exactly one day is requested.
        str = strYear & "-" & strMonth & "-" & strDay
        Address = "http://keno.de/typo3conf/ext/jwt_zq/pi1/zq_service.php?id=result_keno&date_begin=" & str & "&date_end=" & str
        TextBox1.Text = ""
        ' Create a HttpWebrequest object to the desired URL.
        Request = WebRequest.Create(Address)
        ' Create a HttpWebResponse object.
        Response = Request.GetResponse()
        ' Create a reader for the response stream.
        Reader = New StreamReader(Response.GetResponseStream())
        ' Read the response into a String.
        Data = Reader.ReadToEnd()
        Reader.Close()
        Response.Close()

        ' All parsing is by fixed character offsets from the first "/h5" marker, so any change in
        ' the page layout shifts every field read below.
        pos = InStr(Data, "/h5")
        ' Days without a draw return a page containing this text. Leaving here writes nothing to
        ' the data files, and TextBox1 stays empty.
        If Data Like "*Keine Ziehung*" Then
            Exit Sub
        End If
        ' The draw date is the 10 characters ending just before the marker's opening bracket.
        Datum = Mid(Data, pos - 11, 10)
        Abschnitt = Mid(Data, pos + 54, 400)
        Abschnitt = Replace(Abschnitt, "</dd>", "")
        Abschnitt = Replace(Abschnitt, "<dd>", "")
        Abschnitt = Replace(Abschnitt, vbCr, "")
        ' After the tags and carriage returns are removed, each drawn number sits on its own line,
        ' and the first 20 pieces are taken as the 20 numbers.
        Zahlen = Abschnitt.Split(vbLf)
        TextBox1.Text = Datum & " "
        For i = 0 To 19
            Zahlen(i) = Replace(Zahlen(i), vbCrLf, "")
            Zahlen(i) = Replace(Zahlen(i), vbTab, "")
            Zahlen(i) = Replace(Zahlen(i), " ", "")
            TextBox1.Text = TextBox1.Text & "," & Zahlen(i)
        Next
        TextBox1.Text = Replace(TextBox1.Text, vbCrLf, "")
        ' The Plus5 block starts 510 characters past the marker. Splitting at "<" leaves a tag
        ' fragment before each digit, so pieces 1 to 5 carry the digits, and "dd>" is stripped
        ' later.
        Abschnitt = Mid(Data, pos + 510, 90)
        Abschnitt = Replace(Abschnitt, "</dd>", "")
        Plus5 = Abschnitt.Split("<")
        TextBox1.Text = TextBox1.Text & " Plus5:"
        For i = 1 To 5
            Plus5(i) = Replace(Plus5(i), vbCrLf, "")
            Plus5(i) = Replace(Plus5(i), vbTab, "")
            Plus5(i) = Replace(Plus5(i), " ", "")
            TextBox1.Text = TextBox1.Text & Plus5(i)
        Next

        TextBox1.Text = Replace(TextBox1.Text, "dd>", "")
        TextBox1.Text = Replace(TextBox1.Text, "<", "")

        ' Val drops leading zeros, so "07" becomes "7", which matches the unpadded form stored in
        ' DataKenoArray.
        valDay = Val(Mid(Datum, 1, 2)).ToString
        ValMonth = Val(Mid(Datum, 4, 2)).ToString
        valYear = Val(Mid(Datum, 7, 4)).ToString

        ' If the fetched draw equals the newest stored one, nothing is appended, which keeps the
        ' file free of duplicate lines. The progress control on FrmMain is hidden in this case.
        If (DataKenoArray(2, 1) = valYear) And (DataKenoArray(0, 1) = valDay) And (DataKenoArray(1, 1) = ValMonth) Then
            FrmMain.CPro1.Visible = False
            Exit Sub
        End If

        ' Builds one tab-separated line: day, month, year, then the 20 numbers, with no trailing
        ' tab after the last number.
        TempStr = valDay & vbTab & ValMonth & vbTab & valYear & vbTab
        For i = 0 To 19
            If i < 19 Then
                TempStr = TempStr & Val(Zahlen(i)) & vbTab
            Else
                TempStr &= Val(Zahlen(i))
            End If
        Next
        TempStr = Replace(TempStr, "<", "") & vbCrLf
        My.Computer.FileSystem.WriteAllText(KenoUserFolderData & "\data_keno.txt", TempStr, True)

        ' The Plus5 line puts the five digits together without separators after the date. For
        ' example, digits 3, 0, 7, 1 and 9 give "30719".
        TempStr = valDay & vbTab & ValMonth & vbTab & valYear & vbTab
        For i = 1 To 5
            Plus5(i) = Replace(Plus5(i), "dd>", "")
            TempStr = TempStr & Val(Plus5(i))
        Next
        TempStr = Replace(TempStr, "dd>", "")
        TempStr = Replace(TempStr, "<", "") & vbCrLf

        My.Computer.FileSystem.WriteAllText(KenoUserFolderData & "\data_plus5.txt", TempStr, True)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim dSDate As DateTime
        Dim i As Integer
        Dim iDays As Integer

        ' The stored date has no leading zeros, hence the single-letter day and month pattern.
        dSDate = DateTime.ParseExact(LastDate, "d.M.yyyy", Nothing)
        ' Counts whole days from the last stored draw to now. Fetching starts the day after, so a
        ' gap of 3 days requests the three following days.
        iDays = DateDiff(DateInterval.Day, dSDate, DateTime.Now)
        dSDate = dSDate.AddDays(1)
        For i = 1 To iDays
            UpdateNumbers(dSDate.ToString("dd.MM.yyyy"))
            dSDate = dSDate.AddDays(1)
            ' Requests run on the UI thread, so the box is redrawn explicitly. The pause spaces
            ' out the calls to the service.
            TextBox1.Refresh()
            Threading.Thread.Sleep(250)
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
