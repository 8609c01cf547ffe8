Imports System.Reflection

Public Class FormDXCLUCOLORS
    ''' <summary>
    ''' Each field holds the last name picked in one combo: color0 for cmbboxClr, color1 for
    ''' ComboBox7, color2 for ComboBox5, color3 for ComboBox6, color4 for ComboBox8 and color5 for
    ''' ComboBox9; each is read only by the handler that sets it.
    ''' </summary>
    Dim color0 As String
    Dim color1 As String
    Dim color2 As String
    Dim color3 As String
    Dim color4 As String
    Dim color5 As String

    ''' <summary>
    ''' Restores saved names into combo text and panels first, then fills the combo lists, all
    ''' inside one Try so the first failure stops the rest and is shown in a message box.
    ''' </summary>
    Private Sub FormDXCLUCOLORS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Color.FromName resolves a stored name without the item lists, so the panels can be
            ' coloured before the lists are filled.
            ComboBox8.Text = My.Settings.mycallclster
            Panel26.BackColor = Color.FromName(My.Settings.mycallclster)
            ComboBox9.Text = My.Settings.DXWatchcls
            Panel27.BackColor = Color.FromName(My.Settings.DXWatchcls)
            ComboBox7.Text = My.Settings.nbm
            Panel22.BackColor = Color.FromName(My.Settings.nb)
            ComboBox6.Text = My.Settings.nc
            Panel23.BackColor = Color.FromName(My.Settings.nc)
            ComboBox5.Text = My.Settings.nb
            Panel24.BackColor = Color.FromName(My.Settings.nbm)
            cmbboxClr.Text = My.Settings.nm
            Panel25.BackColor = Color.FromName(My.Settings.nm)
            Dim Col As Type
            Col = GetType(Color)
            Dim prop() As PropertyInfo
            ' Public static properties declared on Color itself are the named colours such as Red
            ' or AliceBlue, so their names form the choice list, in whatever order reflection
            ' returns them.
            prop = Col.GetProperties(BindingFlags.DeclaredOnly Or BindingFlags.Static Or BindingFlags.Public)

            ' Every name goes into all six combos, so they offer the same choices, and each name
            ' round-trips through Color.FromName in the draw and selection handlers.
            For Each tcolor As PropertyInfo In prop
                Me.cmbboxClr.Items.Add(tcolor.Name)
                ComboBox5.Items.Add(tcolor.Name)
                ComboBox6.Items.Add(tcolor.Name)
                ComboBox7.Items.Add(tcolor.Name)
                ComboBox8.Items.Add(tcolor.Name)
                ComboBox9.Items.Add(tcolor.Name)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Draws one list entry as its colour name in 9-point Arial with a filled bar of that colour
    ''' beside it.
    ''' </summary>
    Private Sub CmbboxClr_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cmbboxClr.DrawItem
        Try
            Dim g As Graphics = e.Graphics
            Dim r As Rectangle = e.Bounds
            ' An index of -1 is passed when there is no item to draw, such as an empty edit area,
            ' so nothing is drawn then.
            If Not e.Index < 0 Then
                Dim clrName As String = DirectCast(sender, ComboBox).Items.Item(e.Index).ToString()
                Dim ft As New Font("Arial", 9)

                ' The item text is a Color property name, so FromName gives back that named
                ' colour.
                Dim col As Color = Color.FromName(clrName)

                Dim br As Brush = New SolidBrush(col)
                g.DrawString(clrName, ft, Brushes.Black, r.X, r.Top)
                ' The bar starts 110 pixels from the item's left edge and is inset 5 pixels top
                ' and bottom: for bounds with Y=40 and Height=20 it spans Y 45 to 55, 10 pixels
                ' tall.
                g.FillRectangle(br, r.X + 110, r.Y + 5, r.Width - 10, r.Height - 10)
                ' Font and brush are created per item and disposed here, since this runs for every
                ' entry each time the list repaints.
                ft.Dispose()
                br.Dispose()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same drawing as CmbboxClr_DrawItem, for ComboBox7.
    ''' </summary>
    Private Sub ComboBox7_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox7.DrawItem
        Try
            Dim g As Graphics = e.Graphics
            Dim r As Rectangle = e.Bounds
            If Not e.Index < 0 Then
                Dim clrName As String = DirectCast(sender, ComboBox).Items.Item(e.Index).ToString()
                Dim ft As New Font("Arial", 9)

                Dim col As Color = Color.FromName(clrName)

                Dim br As Brush = New SolidBrush(col)
                g.DrawString(clrName, ft, Brushes.Black, r.X, r.Top)
                g.FillRectangle(br, r.X + 110, r.Y + 5, r.Width - 10, r.Height - 10)
                ft.Dispose()
                br.Dispose()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same drawing as CmbboxClr_DrawItem, for ComboBox8.
    ''' </summary>
    Private Sub ComboBox8_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox8.DrawItem
        Try
            Dim g As Graphics = e.Graphics
            Dim r As Rectangle = e.Bounds
            If Not e.Index < 0 Then
                Dim clrName As String = DirectCast(sender, ComboBox).Items.Item(e.Index).ToString()
                Dim ft As New Font("Arial", 9)

                Dim col As Color = Color.FromName(clrName)

                Dim br As Brush = New SolidBrush(col)
                g.DrawString(clrName, ft, Brushes.Black, r.X, r.Top)
                g.FillRectangle(br, r.X + 110, r.Y + 5, r.Width - 10, r.Height - 10)
                ft.Dispose()
                br.Dispose()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same drawing as CmbboxClr_DrawItem, for ComboBox9.
    ''' </summary>
    Private Sub ComboBox9_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox9.DrawItem
        Try
            Dim g As Graphics = e.Graphics
            Dim r As Rectangle = e.Bounds
            If Not e.Index < 0 Then
                Dim clrName As String = DirectCast(sender, ComboBox).Items.Item(e.Index).ToString()
                Dim ft As New Font("Arial", 9)

                Dim col As Color = Color.FromName(clrName)

                Dim br As Brush = New SolidBrush(col)
                g.DrawString(clrName, ft, Brushes.Black, r.X, r.Top)
                g.FillRectangle(br, r.X + 110, r.Y + 5, r.Width - 10, r.Height - 10)
                ft.Dispose()
                br.Dispose()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same drawing as CmbboxClr_DrawItem, for ComboBox5.
    ''' </summary>
    Private Sub ComboBox5_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox5.DrawItem
        Try
            Dim g As Graphics = e.Graphics
            Dim r As Rectangle = e.Bounds
            If Not e.Index < 0 Then
                Dim clrName As String = DirectCast(sender, ComboBox).Items.Item(e.Index).ToString()
                Dim ft As New Font("Arial", 9)

                Dim col As Color = Color.FromName(clrName)

                Dim br As Brush = New SolidBrush(col)
                g.DrawString(clrName, ft, Brushes.Black, r.X, r.Top)
                g.FillRectangle(br, r.X + 110, r.Y + 5, r.Width - 10, r.Height - 10)
                ft.Dispose()
                br.Dispose()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same drawing as CmbboxClr_DrawItem, for ComboBox6.
    ''' </summary>
    Private Sub ComboBox6_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox6.DrawItem
        Try
            Dim g As Graphics = e.Graphics
            Dim r As Rectangle = e.Bounds
            If Not e.Index < 0 Then
                Dim clrName As String = DirectCast(sender, ComboBox).Items.Item(e.Index).ToString()
                Dim ft As New Font("Arial", 9)

                Dim col As Color = Color.FromName(clrName)

                Dim br As Brush = New SolidBrush(col)
                g.DrawString(clrName, ft, Brushes.Black, r.X, r.Top)
                g.FillRectangle(br, r.X + 110, r.Y + 5, r.Width - 10, r.Height - 10)
                ft.Dispose()
                br.Dispose()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the ComboBox7 choice to the nbm setting and previews it on Panel24; Save runs on every
    ''' change, so the choice persists at once.
    ''' </summary>
    Private Sub ComboBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox7.SelectedIndexChanged
        Try
            ' If SelectedItem is Nothing, ToString throws, the catch shows the message, and the
            ' panel and setting stay unchanged.
            color1 = ComboBox7.SelectedItem.ToString
            Panel24.BackColor = Color.FromName(color1)
            My.Settings.nbm = color1
            My.Settings.Save()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the ComboBox8 choice to mycallclster and previews it on Panel26.
    ''' </summary>
    Private Sub ComboBox8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox8.SelectedIndexChanged
        Try
            color4 = ComboBox8.SelectedItem.ToString
            Panel26.BackColor = Color.FromName(color4)
            My.Settings.mycallclster = color4
            My.Settings.Save()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the ComboBox6 choice to nc and previews it on Panel23.
    ''' </summary>
    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        Try
            color3 = ComboBox6.SelectedItem.ToString
            Panel23.BackColor = Color.FromName(color3)
            My.Settings.nc = color3
            My.Settings.Save()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the ComboBox5 choice to nb and previews it on Panel22.
    ''' </summary>
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        Try
            color2 = ComboBox5.SelectedItem.ToString
            Panel22.BackColor = Color.FromName(color2)
            My.Settings.nb = color2
            My.Settings.Save()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the ComboBox9 choice to DXWatchcls and previews it on Panel27, then acts on
    ''' FormDXWatchList.
    ''' </summary>
    Private Sub ComboBox9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox9.SelectedIndexChanged
        Try
            color5 = ComboBox9.SelectedItem.ToString
            Panel27.BackColor = Color.FromName(color5)
            My.Settings.DXWatchcls = color5
            My.Settings.Save()
            ' This runs after Save, so anything that reads DXWatchcls during this click gets the
            ' new name. FormDXWatchList here is the form's default instance.
            FormDXWatchList.Button1.PerformClick()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the cmbboxClr choice to nm and previews it on Panel25.
    ''' </summary>
    Private Sub CmbboxClr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbboxClr.SelectedIndexChanged
        Try
            color0 = cmbboxClr.SelectedItem.ToString
            Panel25.BackColor = Color.FromName(color0)
            My.Settings.nm = color0
            My.Settings.Save()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
