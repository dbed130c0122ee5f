''' <summary>
''' Asks an update server whether a newer release exists and returns its reply as a string.
''' Get_Update builds the request from the running program's version, passes it through
''' ConvertGermanLetters to replace umlauts and ß with two-letter spellings, and sends it
''' synchronously.
''' </summary>
Module ModUpdate

    Public Function Get_Update() As String

        On Error GoTo HErr

        Dim sUrl As String


        Dim objHTTPRequest As Object
        sUrl = "http://updates.example/CMW/KC4Status/get_update.php?"
        sUrl &= "Version="
        sUrl &= Application.ProductVersion
        sUrl = ConvertGermanLetters(sUrl)

        objHTTPRequest = CreateObject("Microsoft.XmlHttp")
        objHTTPRequest.open("POST", sUrl, False)
        objHTTPRequest.setRequestHeader("Content-Type", "application/x-www-form-urlencoded")
        objHTTPRequest.setRequestHeader("User-Agent", "Firefox 3.6.4")
        objHTTPRequest.send(sUrl)

        ' Only a numeric reply that begins with 4 is returned. Any other reply, or an error,
        ' leaves the result as Nothing.
        If IsNumeric(objHTTPRequest.responseText) = True And Mid(objHTTPRequest.responseText, 1, 1) = "4" Then
            Get_Update = objHTTPRequest.responseText
        End If

        objHTTPRequest = Nothing

        On Error GoTo 0
        Exit Function
HErr:
        If Err.Number = -2146697211 Then 'Server nicht erreichbar
            MsgBox("Keine Verbindung zum Update Server möglich! Überprüfen Sie die Internetverbindung.")
        Else
            MsgBox("Error: " & CStr(Err.Number) & vbLf & "Description:" & Err.Description & vbLf & _
                   "Procedure:Get_Update" & vbLf & "Modul:ModUpdate" & vbLf & "Pos:" & CStr(Erl))
        End If
        On Error GoTo 0
    End Function

    ''' <summary>
    ''' Checks the text one character at a time and rereads Len on each pass because the text grows.
    ''' For example, "Größe" becomes "Groesse", with c stepping past each inserted pair of letters.
    ''' </summary>
    Public Function ConvertGermanLetters(ByVal sText As String) As String
        'Umwandlung von Umlauten
        Dim c As Integer
        Dim iNr As Integer
        c = 0
        Do While c < Len(sText)
            c = c + 1
            iNr = InStr("äöüÄÖÜß", Mid(sText, c, 1))
            If iNr > 0 Then
                sText = Left(sText, c - 1) & _
                 Mid("aeoeueAeOeUess", (iNr - 1) * 2 + 1, 2) & _
                 Mid(sText, c + 1)
                c = c + 1
            End If
        Loop
        ConvertGermanLetters = sText
    End Function

End Module
