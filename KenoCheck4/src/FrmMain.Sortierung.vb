' Builds ZiehungenArrSortet as a copy of DataKenoArray in which each row's twenty values in
' columns 3 to 22 are converted to integers and put in ascending order. Columns 0, 1, 2 and 23 are
' copied unchanged as strings. Sort_Ziehungen reads the shared fields DataKenoArray and
' ZiehungenCount, so both must be filled before it is called, and it replaces any earlier contents
' of ZiehungenArrSortet.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows are visited from index ZiehungenCount down to 0, and each is converted, sorted and
    ''' written back to the same row index it came from.
    ''' </summary>
    Public Sub Sort_Ziehungen()
        Dim j As Integer
        Dim k As Integer
        Dim r As Integer
        Dim temp As Integer
        ' Slots 1 to 20 hold one row. Slot 0 stays 0 and still takes part in the sort, so with
        ' non-negative values it stays first and does not displace the real numbers.
        Dim arr(20) As Integer

        ' ReDim without Preserve discards the previous table. The extra row ZiehungenCount + 1 is
        ' never written and stays Nothing.
        ReDim ZiehungenArrSortet(23, ZiehungenCount + 1)

        For r = 0 To ZiehungenCount

            ' CInt throws if a cell holds text that cannot be read as a number, which ends the
            ' whole run partway through.
            arr(1) = CInt(DataKenoArray(3, ZiehungenCount - r))
            arr(2) = CInt(DataKenoArray(4, ZiehungenCount - r))
            arr(3) = CInt(DataKenoArray(5, ZiehungenCount - r))
            arr(4) = CInt(DataKenoArray(6, ZiehungenCount - r))
            arr(5) = CInt(DataKenoArray(7, ZiehungenCount - r))
            arr(6) = CInt(DataKenoArray(8, ZiehungenCount - r))
            arr(7) = CInt(DataKenoArray(9, ZiehungenCount - r))
            arr(8) = CInt(DataKenoArray(10, ZiehungenCount - r))
            arr(9) = CInt(DataKenoArray(11, ZiehungenCount - r))
            arr(10) = CInt(DataKenoArray(12, ZiehungenCount - r))
            arr(11) = CInt(DataKenoArray(13, ZiehungenCount - r))
            arr(12) = CInt(DataKenoArray(14, ZiehungenCount - r))
            arr(13) = CInt(DataKenoArray(15, ZiehungenCount - r))
            arr(14) = CInt(DataKenoArray(16, ZiehungenCount - r))
            arr(15) = CInt(DataKenoArray(17, ZiehungenCount - r))
            arr(16) = CInt(DataKenoArray(18, ZiehungenCount - r))
            arr(17) = CInt(DataKenoArray(19, ZiehungenCount - r))
            arr(18) = CInt(DataKenoArray(20, ZiehungenCount - r))
            arr(19) = CInt(DataKenoArray(21, ZiehungenCount - r))
            arr(20) = CInt(DataKenoArray(22, ZiehungenCount - r))

            ' This is a bubble sort: 21 passes over the 21 slots are enough for ascending order,
            ' e.g. 45, 3, 17 ends as 3, 17, 45.
            For k = UBound(arr) To LBound(arr) Step -1
                For j = LBound(arr) To UBound(arr) - 1
                    If arr(j) > arr(j + 1) Then
                        temp = arr(j)
                        arr(j) = arr(j + 1)
                        arr(j + 1) = temp
                    End If
                Next j
            Next k

            ZiehungenArrSortet(3, ZiehungenCount - r) = CStr(arr(1))
            ZiehungenArrSortet(4, ZiehungenCount - r) = CStr(arr(2))
            ZiehungenArrSortet(5, ZiehungenCount - r) = CStr(arr(3))
            ZiehungenArrSortet(6, ZiehungenCount - r) = CStr(arr(4))
            ZiehungenArrSortet(7, ZiehungenCount - r) = CStr(arr(5))
            ZiehungenArrSortet(8, ZiehungenCount - r) = CStr(arr(6))
            ZiehungenArrSortet(9, ZiehungenCount - r) = CStr(arr(7))
            ZiehungenArrSortet(10, ZiehungenCount - r) = CStr(arr(8))
            ZiehungenArrSortet(11, ZiehungenCount - r) = CStr(arr(9))
            ZiehungenArrSortet(12, ZiehungenCount - r) = CStr(arr(10))
            ZiehungenArrSortet(13, ZiehungenCount - r) = CStr(arr(11))
            ZiehungenArrSortet(14, ZiehungenCount - r) = CStr(arr(12))
            ZiehungenArrSortet(15, ZiehungenCount - r) = CStr(arr(13))
            ZiehungenArrSortet(16, ZiehungenCount - r) = CStr(arr(14))
            ZiehungenArrSortet(17, ZiehungenCount - r) = CStr(arr(15))
            ZiehungenArrSortet(18, ZiehungenCount - r) = CStr(arr(16))
            ZiehungenArrSortet(19, ZiehungenCount - r) = CStr(arr(17))
            ZiehungenArrSortet(20, ZiehungenCount - r) = CStr(arr(18))
            ZiehungenArrSortet(21, ZiehungenCount - r) = CStr(arr(19))
            ZiehungenArrSortet(22, ZiehungenCount - r) = CStr(arr(20))
            ' The columns that are not sorted go through CStr, so every cell written to the result
            ' is a string.
            ZiehungenArrSortet(23, ZiehungenCount - r) = CStr(DataKenoArray(23, ZiehungenCount - r))
            ZiehungenArrSortet(2, ZiehungenCount - r) = CStr(DataKenoArray(2, ZiehungenCount - r))
            ZiehungenArrSortet(1, ZiehungenCount - r) = CStr(DataKenoArray(1, ZiehungenCount - r))
            ZiehungenArrSortet(0, ZiehungenCount - r) = CStr(DataKenoArray(0, ZiehungenCount - r))

        Next r

    End Sub

End Class
