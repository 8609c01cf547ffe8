''' <summary>
''' Copies a given print row's values into a new row of this control's BKLprint table.
''' </summary>
Public Class Omcall_UserControlTest
    Public Sub AddPrintqsoRow(ByVal Row As QsoDataSet.BKLprintRow)
        Dim newRow As QsoDataSet.BKLprintRow = QsoDataSet1.BKLprint.NewBKLprintRow
        ' A row belonging to another table can't be added directly, so its values are copied.
        newRow.ItemArray = Row.ItemArray
        QsoDataSet1.BKLprint.AddBKLprintRow(newRow)
    End Sub
End Class
