' Four menu handlers each open or close MDI child windows of this form and save that choice to the
' database. Each handler reads the menu item's Checked state after the click and sets a matching
' Boolean field. When checked, it shows the child window or windows inside this form and applies
' the stored location and size; otherwise it closes them. It then writes the flag into a column of
' one row in a per-call info table, chosen by strcallbk and Getid. Any exception only produces a
' message box, so a flag set before the failure stays set.
Partial Public Class BKLogfers
    Inherits System.Windows.Forms.Form

    Private Sub MyQSOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyQSOToolStripMenuItem.Click

        Try


            If MyQSOToolStripMenuItem.Checked = True Then
                MyQSOTool = True

                WORKQSO.MdiParent = Me
                WORKQSO.Show()


                ' Placement is applied after Show, using the values the shared position fields
                ' hold at the time of the click.
                WORKQSO.Location = New Point(WORKQSOXq, WORKQSOYq)
                WORKQSO.Size = New Size(workqsoSizeWidthq, workqsoSizeHeightq)
            ElseIf MyQSOToolStripMenuItem.Checked = False Then

                MyQSOTool = False
                WORKQSO.Close()
            End If

            Using connection = GetConinfo()
                ' The table name is built by string formatting from strcallbk and is not bound as
                ' a parameter. The update runs after either branch, so unchecking stores False as
                ' well.
                Using Command = New SQLite.SQLiteCommand(String.Format("UPDATE info{0} SET MyQSOTool=@MyQSOTool WHERE id=@id ", strcallbk), connection)
                    ' The connection is opened only if GetConinfo did not already return it open.
                    If connection.State <> ConnectionState.Open Then
                        connection.Open()
                    End If

                    ' The value written is the flag set just above, so the stored row follows the
                    ' menu unless Show or Close threw first.
                    Command.Parameters.AddWithValue("@MyQSOTool", MyQSOTool)
                    Command.Parameters.AddWithValue("@id", Getid)

                    Command.ExecuteNonQuery()
                    connection.Close()
                End Using
            End Using

        Catch ex As Exception
            ' Errors are shown and swallowed. The Boolean field is not reset, and if Show or Close
            ' threw, the update is skipped.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogToolStripMenuItem.Click

        Try


            ' Same toggle-and-save pattern as the QSO handler, here for Formwork and the LogTool
            ' column.
            If LogToolStripMenuItem.Checked = True Then
                LogTool = True

                Formwork.MdiParent = Me
                Formwork.Show()


                Formwork.Location = New Point(FormworkXq, FormworkYq)
                Formwork.Size = New Size(FormworkSizeWidthq, FormworkSizeHeightq)
            ElseIf LogToolStripMenuItem.Checked = False Then

                LogTool = False
                Formwork.Close()
            End If

            Using connection = GetConinfo()
                Using Command = New SQLite.SQLiteCommand(String.Format("UPDATE info{0} SET LogTool=@LogTool WHERE id=@id ", strcallbk), connection)
                    If connection.State <> ConnectionState.Open Then
                        connection.Open()
                    End If

                    Command.Parameters.AddWithValue("@LogTool", LogTool)
                    Command.Parameters.AddWithValue("@id", Getid)

                    Command.ExecuteNonQuery()
                    connection.Close()
                End Using
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub WorldMapToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorldMapToolStripMenuItem.Click

        Try

            If WorldMapToolStripMenuItem.Checked = True Then
                WorldMapTool = True
                Formmap.MdiParent = Me
                Formmap.Show()
                Formmap.Location = New Point(FormmapXq, FormmapYq)
                Formmap.Size = New Size(FormmapSizeWidthq, FormmapSizeHeightq)
            ElseIf WorldMapToolStripMenuItem.Checked = False Then
                WorldMapTool = False
                ' The WorldMapTool column is updated below even when this branch runs, recording
                ' False.
                Formmap.Close()
            End If

            Using connection = GetConinfo()
                Using Command = New SQLite.SQLiteCommand(String.Format("UPDATE info{0} SET WorldMapTool=@WorldMapTool WHERE id=@id ", strcallbk), connection)
                    If connection.State <> ConnectionState.Open Then
                        connection.Open()
                    End If

                    Command.Parameters.AddWithValue("@WorldMapTool", WorldMapTool)
                    Command.Parameters.AddWithValue("@id", Getid)

                    Command.ExecuteNonQuery()
                    connection.Close()
                End Using
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub DXClusterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DXClusterToolStripMenuItem.Click

        Try

            If DXClusterToolStripMenuItem.Checked = True Then
                DXClusterTool = True

                FormDXclust.MdiParent = Me
                ' Two child windows are toggled together. FormDXclustbk takes its placement from
                ' the FormDXcluster position and size fields rather than the FormDXclust ones.
                FormDXclustbk.MdiParent = Me
                FormDXclust.Show()
                FormDXclustbk.Show()

                FormDXclust.Location = New Point(FormDXclustXq, FormDXclustYq)
                FormDXclust.Size = New Size(FormDXclustSizeWidthq, FormDXclustSizeHeightq)
                FormDXclustbk.Location = New Point(FormDXclusterXq, FormDXclusterYq)
                FormDXclustbk.Size = New Size(FormDXclusterSizeWidthq, FormDXclusterSizeHeightq)

            ElseIf DXClusterToolStripMenuItem.Checked = False Then
                ' Raises Button3's Click handler while FormDXclustbk is still open, before the
                ' flag is cleared and both windows close. Moving this after the Close calls would
                ' run that handler on a closed form.
                FormDXclustbk.Button3.PerformClick()
                DXClusterTool = False
                FormDXclust.Close()
                FormDXclustbk.Close()
            End If

            Using connection = GetConinfo()
                Using Command = New SQLite.SQLiteCommand(String.Format("UPDATE info{0} SET DXClusterTool=@DXClusterTool WHERE id=@id ", strcallbk), connection)
                    If connection.State <> ConnectionState.Open Then
                        connection.Open()
                    End If

                    Command.Parameters.AddWithValue("@DXClusterTool", DXClusterTool)
                    Command.Parameters.AddWithValue("@id", Getid)

                    Command.ExecuteNonQuery()
                    connection.Close()
                End Using
            End Using

        Catch ex As Exception
            ' An exception from the Button3 handler aborts the rest of this branch and skips the
            ' database write.
            MsgBox(ex.Message)
        End Try
    End Sub


End Class
