' Holds program-wide state that the forms share: lists and fixed-size arrays for draw data and
' statistics, settings flags, data folder paths, command identifiers and the current theme colors.
' Set_Theme reads the four Global*Color fields and applies them to a form's controls, so those
' colors must be assigned before it is called. Make_Ribbon_Window adds a ribbon to a command-bars
' control and picks its image set from CurTheme, which also has to be set beforehand. Apart from
' these globals, the two routines share no state.
Imports System.Drawing
Imports XtremeCommandBars
Imports System.Windows.Forms


Module ModPublicRibbon

    Structure RECTRibbon
        Dim Left As Long
        Dim Top As Long
        Dim Right As Long
        Dim Bottom As Long
    End Structure

    Public DataKeno As New List(Of String)
    Public arrValue As New List(Of String)
    ''' <summary>
    ''' VB array bounds are upper indices, so each (23, 1) array has 24 rows indexed 0 to 23 and two
    ''' columns, 0 and 1. Each Update array has the same shape as its counterpart.
    ''' </summary>
    Public DataKenoArray(23, 1) As Object
    Public DataKenoArrayUpdate(23, 1) As Object
    ''' <summary>
    ''' This array is declared without bounds, so it stays Nothing until code ReDims or assigns it.
    ''' ZiehungenArrUpdate works the same way.
    ''' </summary>
    Public ZiehungenArr() As Integer
    Public ZiehungenArrSortet(23, 1) As String
    Public ZiehungenArrAnzeige(23, 1) As Integer
    Public ZiehungenArrUpdate() As Integer
    Public DataPlusArray(8, 1) As Object
    Public DataPlusArrayUpdate(8, 1) As Object
    Public ZiehungenCount As Integer
    Public ZiehungenAnzeigeCount As Integer
    Public ZiehungenUpdateCount As Integer
    Public Plus5Count As Long
    Public Plus5UpdateCount As Long

    ''' <summary>
    ''' Rows run from 0 to 70, 71 in all, with six columns from 0 to 5. TopTen and TippsArr instead
    ''' use 72 rows, indexed 0 to 71.
    ''' </summary>
    Public ZahlenHäufigkeit(70, 5) As Object
    Public TopTen(71, 2) As Object
    Public TopTen10(10, 5) As Object
    Public TippsArr(71, 6, 1) As String

    Public IsBusy As Boolean
    Public AutoUpdateRunning As Boolean '// ist unser Update läuft im Hintergrund
    Public FileReadOK As Boolean
    Public AnzeigeReihenfolge As Integer
    Public ColorStyle As Integer
    Public ShowColors As Integer
    Public ServerProtokollierung As Boolean
    Public gblInternetUpdate As Integer
    Public gblZiehungenÜberwachen As Integer
    Public gblZiehungenÜberwachenDays As Integer
    Public gblLoadTippDataBase As Integer
    Public gblTippDataBaseFile As String
    Public gblTippDataBaseFileUser As String
    Public gblTippSaved As Boolean
    Public TippChanged As Boolean
    Public MAXDemo As Integer = 5384

    Public ShowZiehungsMessage As Integer
    Public encPass As String
    Public CurTheme As Integer
    Public AutomatischesZahlenUpdate As Integer
    Public AutomatischesProgrammUpdate As Integer
    Public UserDataBasePath As String

    ''' <summary>
    ''' Both paths start from the machine-wide application data folder, not the user's profile, so
    ''' every account on the computer shares them. The Data path repeats the full base path instead
    ''' of being built from KenoUserFolder.
    ''' </summary>
    Public KenoUserFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\CYRELIN\KenoCheck4"
    Public KenoUserFolderData As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\CYRELIN\KenoCheck4\Data"
    Public DrawDate As String
    Public WaitMinutesIndex As Integer

    ''' <summary>
    ''' These are command identifiers given to the ribbon controls. The block from 1001 to 1028 has
    ''' no gaps, so a new command should take the next free number to keep identifiers unique.
    ''' </summary>
    Public Const ID_SYSTEM_ICON As Integer = 1

    Public Const ID_Exit As Integer = 1001
    Public Const ID_File As Integer = 1002
    Public Const ID_Print As Integer = 1003
    Public Const ID_View As Integer = 1004
    Public Const ID_Export As Integer = 1005
    Public Const ID_Gewinnauskunft As Integer = 1006
    Public Const ID_Add_Ziehung As Integer = 1007
    Public Const ID_Internet_Update As Integer = 1008
    Public Const ID_Hilfe As Integer = 1009
    Public Const ID_Open_Help As Integer = 1010
    Public Const ID_About As Integer = 1011
    Public Const ID_Kombis As Integer = 1012
    Public Const ID_Tipp As Integer = 1013
    Public Const ID_Options As Integer = 1014
    Public Const ID_Options_Values As Integer = 1015
    Public Const ID_Options_Programm As Integer = 1016
    Public Const ID_Search_Updates As Integer = 1017
    Public Const ID_Open_File As Integer = 1018
    Public Const ID_Open_Default As Integer = 1019
    Public Const ID_SmartUpdate As Integer = 1020
    Public Const ID_Cyrelin_Facebook As Integer = 1021
    Public Const ID_Cyrelin_Google As Integer = 1022
    Public Const ID_Cyrelin_Twitter As Integer = 1023
    Public Const ID_Ziehungen As Integer = 1024
    Public Const ID_TopTen As Integer = 1025
    Public Const ID_Dekaden As Integer = 1026
    Public Const ID_Statistik As Integer = 1027
    Public Const ID_Tools As Integer = 1028


    ''' <summary>
    ''' Color is a structure, so these fields hold Color.Empty until they are assigned. Set_Theme
    ''' applies whatever values they hold at call time.
    ''' </summary>
    Public GlobalBackColor As Color
    Public GlobalForeColor As Color
    Public GlobalButtonColor As Color
    Public GlobalButtonHoverColor As Color


    ''' <summary>
    ''' The form is passed as Object and its properties are set by late binding, so a misspelled
    ''' property name fails only at run time. The loop visits only the form's direct controls, plus
    ''' one level inside GroupBox and Panel. Controls nested deeper keep their colors.
    ''' </summary>
    Public Sub Set_Theme(ByVal cForm As Object)

        cForm.BackColor = GlobalBackColor
        For Each control As Object In cForm.Controls
            If TypeOf control Is TextBox Then
                control.ForeColor = GlobalForeColor
                control.BackColor = GlobalBackColor
            End If

            If TypeOf control Is GroupBox Then
                control.ForeColor = GlobalForeColor
                control.BackColor = GlobalBackColor
                If control.HasChildren Then
                    ' Inside a group box only buttons are restyled, and they get GlobalBackColor
                    ' rather than the GlobalButtonColor used for buttons placed directly on the
                    ' form.
                    For Each subcontrol As Object In control.Controls
                        If TypeOf subcontrol Is Button Then
                            subcontrol.ForeColor = GlobalForeColor
                            subcontrol.BackColor = GlobalBackColor
                            subcontrol.FlatStyle = FlatStyle.Flat
                            subcontrol.FlatAppearance.MouseOverBackColor = GlobalButtonHoverColor
                            subcontrol.FlatAppearance.BorderColor = GlobalButtonHoverColor
                        End If
                    Next
                End If
            End If

            ' RadioButton and CheckBox derive from ButtonBase, not Button, so they do not match
            ' this test and have their own branches below.
            If TypeOf control Is Button Then
                control.ForeColor = GlobalForeColor
                control.BackColor = GlobalButtonColor
                DirectCast(control, Button).FlatStyle = FlatStyle.Flat
                DirectCast(control, Button).FlatAppearance.MouseOverBackColor = GlobalButtonHoverColor
                DirectCast(control, Button).FlatAppearance.BorderColor = GlobalButtonHoverColor
            End If

            If TypeOf control Is RadioButton Then
                control.ForeColor = GlobalForeColor
                control.BackColor = GlobalButtonColor
            End If
            If TypeOf control Is Label Then
                control.ForeColor = GlobalForeColor
            End If
            If TypeOf control Is ComboBox Then
                control.ForeColor = GlobalForeColor
                control.BackColor = GlobalBackColor
            End If
            If TypeOf control Is CheckBox Then
                control.ForeColor = GlobalForeColor
                control.BackColor = GlobalBackColor
            End If
            If TypeOf control Is TreeView Then
                control.ForeColor = GlobalForeColor
                control.BackColor = GlobalBackColor
            End If
            If TypeOf control Is ListView Then
                control.ForeColor = GlobalForeColor
                control.BackColor = GlobalBackColor
            End If

            ' The panel keeps its own background. Only the text color of its direct labels and
            ' check boxes changes.
            If TypeOf control Is Panel Then
                If control.HasChildren Then
                    For Each subcontrol As Object In control.Controls
                        If TypeOf subcontrol Is Label Then
                            subcontrol.ForeColor = GlobalForeColor
                        End If
                        If TypeOf subcontrol Is CheckBox Then
                            subcontrol.ForeColor = GlobalForeColor
                        End If
                    Next
                End If
            End If
            ' For a grid, only the empty area behind the cells changes; cell styles are left as
            ' they are.
            If TypeOf control Is DataGridView Then
                control.BackgroundColor = GlobalBackColor
            End If
            ' RichTextBox derives from TextBoxBase, not TextBox, so the TextBox branch above does
            ' not cover it.
            If TypeOf control Is RichTextBox Then
                control.ForeColor = GlobalForeColor
                control.BackColor = GlobalBackColor
            End If
        Next


    End Sub

    ''' <summary>
    ''' Adds a ribbon bar to the given control and switches it to the Visual Studio 2015 theme. It
    ''' then loads the matching image set from a DLL expected in the program's startup folder.
    ''' </summary>
    Public Sub Make_Ribbon_Window(ByVal XRibbon As AxXtremeCommandBars.AxCommandBars)
        Dim objSettings As New CommandBarsGlobalSettingsClass

        Dim Bar As XtremeCommandBars.RibbonBar
        Bar = XRibbon.AddRibbonBar("Ribbon")

        XRibbon.VisualTheme = XTPVisualTheme.xtpThemeVisualStudio2015
        ' A CurTheme of 0 selects the dark style, 1 the white style and 2 the blue style. Any
        ' other value loads no image set.
        Select Case CurTheme
            Case 0
                objSettings.ResourceImages.LoadFromFile(System.Windows.Forms.Application.StartupPath & "\VisualStudio2015.dll", "VisualStudio2015Dark.ini")
            Case 1
                objSettings.ResourceImages.LoadFromFile(System.Windows.Forms.Application.StartupPath & "\VisualStudio2015.dll", "VisualStudio2015White.ini")
            Case 2
                objSettings.ResourceImages.LoadFromFile(System.Windows.Forms.Application.StartupPath & "\VisualStudio2015.dll", "VisualStudio2015Blue.ini")
        End Select

        ' Refresh the command bar appearance 
        XRibbon.PaintManager.RefreshMetrics()


        ' Redraw the command bars 
        XRibbon.RecalcLayout()

        ' Frame theming and the hidden quick access bar apply to the bar created at the start of
        ' this routine, after the layout has been recalculated.
        Bar.EnableFrameTheme()
        Bar.ShowQuickAccess = False

    End Sub

End Module
