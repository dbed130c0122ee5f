' Declares the fields of the main form's partial class: ribbon, backstage and status-pane objects
' from the command-bars control, ten user colors, a closing flag, a slide-in position, and the
' controls of a statistics panel (chart, grid, combo boxes, labels).
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmMain
	Inherits System.Windows.Forms.Form

	'Ribbon Bar
	Public RibbonBarKeno As XtremeCommandBars.RibbonBar
	Public BackstageView As XtremeCommandBars.RibbonBackstageView
	Public ControlOptions As XtremeCommandBars.RibbonBackstageTab

	''' <summary>
	''' Ten separate color fields rather than an array, so code using them must refer to each by
	''' name.
	''' </summary>
	Private UserColor1, UserColor2, UserColor3 As Drawing.Color
	Private UserColor4, UserColor5, UserColor6 As Drawing.Color
	Private UserColor7, UserColor8, UserColor9 As Drawing.Color
	Private UserColor10 As Drawing.Color

	Private AppClosing As Boolean
	Private SlideInX As Long
	Public SwitchPane As XtremeCommandBars.StatusBarPane

	''' <summary>
	''' WithEvents lets methods handle this control's events through Handles clauses.
	''' </summary>
	Friend WithEvents CommandBars As AxXtremeCommandBars.AxCommandBars

	Private components As System.ComponentModel.IContainer

	Friend WithEvents Label6 As Label
	''' <summary>
	''' Also WithEvents, so the statistics panel's control events can be bound through Handles
	''' clauses.
	''' </summary>
	Friend WithEvents PanelStatistik As Panel
	Friend WithEvents ChartStat As DataVisualization.Charting.Chart
	Friend WithEvents LAnzeige_All As Label
	Friend WithEvents LMinimum As Label
	Friend WithEvents LZahl As Label
	Friend WithEvents LZiehungen_Fav As Label
	Friend WithEvents LAnzeige As Label
	Friend WithEvents CoAnzeige As ComboBox
	Friend WithEvents CoMinimum As ComboBox
	Friend WithEvents CoZahl As ComboBox
	Friend WithEvents CoZiehungen As ComboBox
	Friend WithEvents CoStatistik As ComboBox
	Friend WithEvents GridStat As DataGridView
	Friend WithEvents PictureBox1 As PictureBox
End Class
