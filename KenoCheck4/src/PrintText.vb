Namespace Printing

    ''' <summary>
    ''' Prints a plain text with a PrintDocument after the print dialog. Lines end with CRLF or LF,
    ''' tabs separate columns; each column is as wide as its widest cell. The title heads the first
    ''' page, and further pages follow while lines are left.
    ''' </summary>
    Public Class PrintText
        Private WithEvents Dokument As New System.Drawing.Printing.PrintDocument
        Private Zeilen() As String
        Private ZeileNr As Integer

        Public Title As String = ""
        Public Landscape As Boolean

        Public Sub New(sText As String)
            Zeilen = Split(Replace(sText & "", vbCrLf, vbLf).TrimEnd(ControlChars.Lf), vbLf)
        End Sub

        ''' <summary>
        ''' Shows the print dialog and prints on OK; Cancel prints nothing. The classic dialog does
        ''' not open in a 64-bit process, so the newer one is asked for.
        ''' </summary>
        Public Sub PrintDialog()
            Dim Dialog As New System.Windows.Forms.PrintDialog

            Dokument.DocumentName = Title
            Dokument.DefaultPageSettings.Landscape = Landscape
            Dialog.Document = Dokument
            Dialog.UseEXDialog = True
            If Dialog.ShowDialog() = DialogResult.OK Then Dokument.Print()
        End Sub

        Private Sub Dokument_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles Dokument.BeginPrint
            ZeileNr = 0
        End Sub

        Private Sub Dokument_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles Dokument.PrintPage
            Dim MyFont As New Font("Arial", 10)
            Dim hBold As New Font("Arial", 12, FontStyle.Bold)
            Dim Breiten As New List(Of Single)
            Dim Zelle() As String
            Dim i As Integer
            Dim Spalte As Single
            Dim X As Single = e.MarginBounds.Left
            Dim Y As Single = e.MarginBounds.Top
            Dim lineHeight As Single = MyFont.GetHeight(e.Graphics)

            ' Column widths from all lines, so every page lines up alike, with a gap of half a line
            ' height; an empty cell still takes its column.
            For Each sZeile As String In Zeilen
                Zelle = Split(sZeile, vbTab)
                For i = 0 To UBound(Zelle) - 1
                    If Breiten.Count <= i Then Breiten.Add(0)
                    Breiten(i) = Math.Max(Breiten(i), e.Graphics.MeasureString(Zelle(i), MyFont).Width + lineHeight / 2)
                Next
            Next

            If ZeileNr = 0 And Title <> "" Then
                e.Graphics.DrawString(Title, hBold, Brushes.Black, X, Y)
                Y += hBold.GetHeight(e.Graphics) + lineHeight
            End If
            Do While ZeileNr <= UBound(Zeilen) And Y + lineHeight <= e.MarginBounds.Bottom
                Zelle = Split(Zeilen(ZeileNr), vbTab)
                Spalte = X
                For i = 0 To UBound(Zelle)
                    e.Graphics.DrawString(Zelle(i), MyFont, Brushes.Black, Spalte, Y)
                    If i < Breiten.Count Then Spalte += Breiten(i)
                Next
                Y += lineHeight
                ZeileNr += 1
            Loop
            e.HasMorePages = ZeileNr <= UBound(Zeilen)

            MyFont.Dispose()
            hBold.Dispose()
        End Sub
    End Class

End Namespace
