''' <summary>
''' A Windows form that keeps the list of watched prefixes in the DXwatch table of a local SQLite
''' database and shows it in DataGridView1, newest id first. Load fills the grid once. Add and
''' delete each run a parameterized command on a short-lived connection. They then query the table
''' again and bind the new result to both this grid and FormDXclust.DataGridView2, so the two views
''' match. A ResizeControls helper gets the form as its container when the window handle is created
''' and adjusts the controls on every resize.
''' </summary>
Public Class FormDXWatchList
    ''' <summary>
    ''' Colour name read from My.Settings at load; Button1 applies it to Panel25.
    ''' </summary>
    Private DXWatchcls As String
    Private message As String
    Private ReadOnly R As New ResizeControls()
    Private Sub FormMain_HandleCreated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.HandleCreated
        ' The container is set as soon as the handle exists, so R has a target when Resize events
        ' call ad.
        R.Container = Me
    End Sub
    Private Sub FormMain_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        R.ad()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' Color.FromName does not throw on an unknown name; it returns a colour whose ARGB
            ' value is zero.
            Panel25.BackColor = System.Drawing.Color.FromName(DXWatchcls)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FormDXWatchList_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            DXWatchcls = My.Settings.DXWatchcls
            Dim dataSet As DataSet
            Dim dataAdapter As SQLite.SQLiteDataAdapter

            '接続 
            Dim connection As New SQLite.SQLiteConnection(
                "Data Source= C:\bklogdata\PelneNorData.s3db")
            dataAdapter = New SQLite.SQLiteDataAdapter("select id,wcall from DXwatch order by id desc ", connection)
            dataSet = New DataSet()

            ' Fill opens the closed connection itself and leaves it closed afterwards.
            dataAdapter.Fill(dataSet, "DXwatch")
            DataGridView1.DataSource = dataSet.Tables("DXwatch").DefaultView

            With DataGridView1
                .RowHeadersVisible = False
                ' Column 0 holds id; it stays hidden, but DXdelete_Click reads it to find the
                ' row's key.
                .Columns(0).Visible = False
                .Columns(1).HeaderCell.Value = "PREFIX"
            End With
            connection.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DXAdd_Click(sender As Object, e As EventArgs) Handles DXAdd.Click
        Try
            ' Only a fully empty box is rejected; a box holding only spaces is still inserted.
            If DXlistText.Text = String.Empty Then
                message = "Must enter PREFIX."
                MsgBox(message, MsgBoxStyle.OkOnly, "PREFIX")
                Exit Sub
            End If

            Using connection As New SQLite.SQLiteConnection
            connection.ConnectionString = "Data Source= C:\bklogdata\PelneNorData.s3db"

            If connection.State <> ConnectionState.Open Then
                connection.Open()
            End If

            Using command As SQLite.SQLiteCommand = connection.CreateCommand()
            command.CommandText = "INSERT INTO DXwatch (wcall) Values (@wcall)"
            ' The prefix is passed as a parameter, so quotes in the text cannot change the SQL.
            command.Parameters.AddWithValue("@wcall", Me.DXlistText.Text)

            command.ExecuteNonQuery()
            command.Dispose()
            End Using
            connection.Close()
            End Using

            Dim dataSet As DataSet
            Dim dataAdapter As SQLite.SQLiteDataAdapter
            '接続 
            Dim connection1 As New SQLite.SQLiteConnection(
                "Data Source= C:\bklogdata\PelneNorData.s3db")
            dataAdapter = New SQLite.SQLiteDataAdapter("select id, wcall from DXwatch order by id desc ", connection1)
            dataSet = New DataSet()

            dataAdapter.Fill(dataSet, "DXwatch")


            'データグリッドにデータを設定
            DataGridView1.DataSource = dataSet.Tables(0)
            ' One DataTable is bound to both grids, so the other form sees the new row without its
            ' own query.
            FormDXclust.DataGridView2.DataSource = dataSet.Tables(0)
            DXlistText.Text = String.Empty

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub DXdelete_Click(sender As Object, e As EventArgs) Handles DXdelete.Click
        Dim id As Integer
        Try

            ' With no current row, CurrentRow is Nothing; the exception goes to the Catch and
            ' appears in a message box.
            Dim dataIndex As Integer = DataGridView1.CurrentRow.Index
            id = CType(DataGridView1(0, dataIndex).Value, Integer)

            Dim result As String = MsgBox("Are you sure to delete this data? ", MsgBoxStyle.Information + _
                                          MsgBoxStyle.YesNo, "Warning")

            ' MsgBox returns a MsgBoxResult, which is stored as its number in text. No is 7, so
            ' CDbl gives 7 and the delete stops; Yes (6) goes on.
            If CDbl(result) = 7 Then
                Exit Sub
            End If

            Using connection As New SQLite.SQLiteConnection
            connection.ConnectionString = "Data Source= C:\bklogdata\PelneNorData.s3db"

            If connection.State <> ConnectionState.Open Then
                connection.Open()
            End If

            Using command As SQLite.SQLiteCommand = connection.CreateCommand()
            ' The row is removed by its hidden id, not by prefix, so only the selected entry goes
            ' even if prefixes repeat.
            command.CommandText = "DELETE FROM DXwatch where id=@id"
            command.Parameters.AddWithValue("@id", id)

            command.ExecuteNonQuery()
            command.Dispose()
            End Using
            connection.Close()
            End Using

            Dim dataSet As DataSet
            Dim dataAdapter As SQLite.SQLiteDataAdapter

            '接続 
            Dim connection1 As New SQLite.SQLiteConnection(
                "Data Source= C:\bklogdata\PelneNorData.s3db")
            dataAdapter = New SQLite.SQLiteDataAdapter("select id,wcall from DXwatch order by id desc ", connection1)
            dataSet = New DataSet()

            dataAdapter.Fill(dataSet, "DXwatch")


            'データグリッドにデータを設定
            DataGridView1.DataSource = dataSet.Tables(0)
            ' Both grids are rebound to the table after the delete.
            FormDXclust.DataGridView2.DataSource = dataSet.Tables(0)
            DXlistText.Text = String.Empty


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

 
End Class
