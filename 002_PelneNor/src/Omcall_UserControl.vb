''' <summary>
''' Copies a given print row's values into this control's own dataset table.
''' </summary>
Public Class Omcall_UserControl
    Public Sub AddPrintqsoRow(ByVal Row As QsoDataSet.BKprintRow)
        Dim NewRow As QsoDataSet.BKprintRow = QsoDataSet1.BKprint.NewBKprintRow
        ' Values are copied because a row belonging to another table cannot be added directly.
        NewRow.ItemArray = Row.ItemArray
        QsoDataSet1.BKprint.AddBKprintRow(NewRow)

    End Sub
End Class
