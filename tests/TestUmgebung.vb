Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' What the tests share: they all run on one UI thread, so that My.Forms answers the same forms
''' throughout, as it does in the running program.
''' </summary>
Public Module TestUmgebung

    Private ReadOnly Aufträge As New Collections.Concurrent.BlockingCollection(Of Action)
    Private UiThread As Thread

    ''' <summary>
    ''' Runs the body on the UI thread and hands back what it threw.
    ''' </summary>
    Public Sub AufUI(body As Action)
        SyncLock Aufträge
            If UiThread Is Nothing Then
                UiThread = New Thread(Sub()
                                          For Each auftrag In Aufträge.GetConsumingEnumerable()
                                              auftrag()
                                          Next
                                      End Sub)
                UiThread.IsBackground = True
                UiThread.SetApartmentState(ApartmentState.STA)
                UiThread.Start()
            End If
        End SyncLock
        Dim fehler As ExceptionDispatchInfo = Nothing
        Dim fertig As New ManualResetEventSlim()
        Aufträge.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             fehler = ExceptionDispatchInfo.Capture(ex)
                         Finally
                             fertig.Set()
                         End Try
                     End Sub)
        If Not fertig.Wait(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("UI thread")
        If fehler IsNot Nothing Then fehler.Throw()
    End Sub

    ''' <summary>
    ''' The program's main window, the default instance that the application framework shows;
    ''' the first call shows it, so that its Load runs as at the start.
    ''' </summary>
    Public Function Haupt() As FrmMain
        Dim f As FrmMain = KenoCheck4.My.MyProject.Forms.FrmMain
        If Not f.Visible Then
            f.Show()
            Pumpen(300)
        End If
        Return f
    End Function

    ''' <summary>
    ''' Lets the message loop run for a while, so that timers tick and windows draw.
    ''' </summary>
    Public Sub Pumpen(ms As Integer)
        Dim bis = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While Date.Now < bis
    End Sub

    ''' <summary>
    ''' Lets the message loop run until the condition holds, for at most this many seconds.
    ''' </summary>
    Public Sub PumpenBis(bedingung As Func(Of Boolean), sekunden As Integer)
        Dim bis = Date.Now.AddSeconds(sekunden)
        While Not bedingung() AndAlso Date.Now < bis
            Pumpen(100)
        End While
    End Sub

    ''' <summary>
    ''' Writes draws (oldest first, in the program's file format) to files of their own and loads
    ''' them into the main window the way the program does after an update: OpenPlusFile, then
    ''' OpenKenoFile. Each draw is "d.m.yyyy", twenty numbers and the Plus 5 digits.
    ''' </summary>
    Public Sub LadeZiehungen(ziehungen As IEnumerable(Of Tuple(Of String, Integer(), String)))
        Dim ordner = Path.Combine(Path.GetTempPath(), "kenotest-" & Process.GetCurrentProcess().Id)
        Directory.CreateDirectory(ordner)
        Dim keno As New Text.StringBuilder, plus As New Text.StringBuilder
        For Each z In ziehungen
            Dim datum = z.Item1.Replace("."c, vbTab)
            keno.Append(datum & vbTab & String.Join(vbTab, z.Item2) & vbCrLf)
            plus.Append(datum & vbTab & z.Item3 & vbCrLf)
        Next
        File.WriteAllText(Path.Combine(ordner, "data_keno.txt"), keno.ToString())
        File.WriteAllText(Path.Combine(ordner, "data_plus5.txt"), plus.ToString())
        Dim f = Haupt()
        Rufe(f, "OpenPlusFile", Path.Combine(ordner, "data_plus5.txt"))
        Rufe(f, "OpenKenoFile", Path.Combine(ordner, "data_keno.txt"))
    End Sub

    ''' <summary>
    ''' Loads the shipped database again, as the main window shows it after the start.
    ''' </summary>
    Public Sub LadeAusgeliefert()
        Dim f = Haupt()
        Rufe(f, "OpenPlusFile", Path.Combine(Application.StartupPath, "data_plus5.txt"))
        Rufe(f, "OpenKenoFile", Path.Combine(Application.StartupPath, "data_keno.txt"))
    End Sub

    ''' <summary>
    ''' Runs the action while a timer answers the modal windows it opens, message boxes and the
    ''' file and colour dialogs, with antwort, or a file dialog by opening datei. Hands back the
    ''' texts of the message boxes.
    ''' </summary>
    Public Function Modal(aktion As Action, Optional antwort As DialogResult = DialogResult.OK, Optional datei As String = Nothing) As List(Of String)
        Dim texte As New List(Of String)
        Dim t As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each m In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible).ToList()
                                   Select Case m.GetType().Name
                                       Case "MessageBoxForm"
                                           texte.Add(CStr(m.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(m)))
                                           m.DialogResult = antwort
                                       Case "DialogForm"
                                           If datei Is Nothing Then
                                               m.DialogResult = antwort
                                           Else
                                               ' The file name is typed into the dialog's name box and opened.
                                               m.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = datei
                                               m.AcceptButton.PerformClick()
                                           End If
                                   End Select
                               Next
                           End Sub
        t.Start()
        Try
            aktion()
        Finally
            t.Dispose()
        End Try
        Return texte
    End Function

    ''' <summary>
    ''' Calls a private member of a form, as the form's own code does.
    ''' </summary>
    Public Function Rufe(ziel As Object, name As String, ParamArray argumente As Object()) As Object
        Dim methode = ziel.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
        Try
            Return methode.Invoke(ziel, argumente)
        Catch ex As Reflection.TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Runs the action and tells whether the program then let its main window close for good. The
    ''' close is held back afterwards, so that all tests keep the one main window of the program.
    ''' </summary>
    Public Function SchließtDasProgramm(f As FrmMain, aktion As Action) As Boolean
        Dim geschlossen As Boolean = False
        Dim halten As FormClosingEventHandler = Sub(sender, e)
                                                    geschlossen = Not e.Cancel
                                                    e.Cancel = True
                                                End Sub
        AddHandler f.FormClosing, halten
        Try
            aktion()
        Finally
            RemoveHandler f.FormClosing, halten
            GetType(FrmMain).GetField("AppClosing", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(f, False)
        End Try
        Return geschlossen
    End Function

    ''' <summary>
    ''' Clicks the ribbon control with this Id the way a user does: through the menu item that
    ''' the ribbon shows for it on the form.
    ''' </summary>
    Public Sub KlickeRibbon(form As Form, id As Integer)
        Dim menu = form.Controls.OfType(Of MenuStrip)().Single()
        Dim item = Alle(menu.Items).First(Function(i) i.Tag IsNot Nothing AndAlso CType(i.Tag, XtremeCommandBars.ICommandBarControl).Id = id)
        item.PerformClick()
    End Sub

    Private Function Alle(items As ToolStripItemCollection) As IEnumerable(Of ToolStripItem)
        Return items.Cast(Of ToolStripItem)().SelectMany(Function(i) {i}.Concat(If(TypeOf i Is ToolStripMenuItem, Alle(CType(i, ToolStripMenuItem).DropDownItems), {})))
    End Function

End Module
