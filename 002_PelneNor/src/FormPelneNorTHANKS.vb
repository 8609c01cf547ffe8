''' <summary>
''' Thanks For: the libraries and components the program is built on, as its references name them.
''' </summary>
Public Class FormPelneNorTHANKS
    Private Sub FormPelneNorTHANKS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each a As Reflection.AssemblyName In GetType(FormPelneNorTHANKS).Assembly.GetReferencedAssemblies()
            If Not (a.Name = "mscorlib" OrElse a.Name.StartsWith("System") OrElse a.Name.StartsWith("Microsoft")) OrElse a.Name.StartsWith("System.Data.SQLite") Then
                ListBox1.Items.Add(a.Name & " " & a.Version.ToString())
            End If
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
