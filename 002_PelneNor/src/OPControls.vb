Imports System.Data.SQLite
Imports System.Globalization
Imports System.IO

''' <summary>
''' Tools > Options: the station settings that the program reads and no other window writes. Each
''' value is held by the control of the same name; a CheckBox or RadioButton stands for "Y"/"N".
''' </summary>
Public Class OPControls
    ' Columns of info<call>.
    Private ReadOnly Cols As String() = {"opemail", "Combomix", "tf", "dt", "qrzcomd", "usernameBox", "passwordBox",
        "hamqthd", "hamqthu", "hamqthp", "qrzcqcomd", "QRZCQU", "QRZCQP", "qrzAPIkey", "hrdcode", "clublogE", "clublogP",
        "socialhamsU", "socialhamsP", "eqslname", "eqslpas", "eqslqth", "eqslQSLMSG", "lotwname", "lotwpas", "TQSL",
        "OmniRig", "RadioType", "pttport", "winkport", "Checkmmtty", "Checkmmvari", "InputInvokertty", "WSJTPath", "WSJTportcall",
        "WSJTportadf", "JTDXPath", "JTDXport"}
    ' The realtime upload switches in My.Settings, read by Formwork for each saved QSO.
    Private ReadOnly Flags As String() = {"qrzrtutgf", "HrdLogrtf", "Clublogrtf", "Eqslrtf", "Hamqthrtf", "socialhamsrtf"}

    Private Function GetValue(ByVal name As String) As String
        Dim c As Object = Controls.Find(name, True)(0)
        If TypeOf c Is CheckBox OrElse TypeOf c Is RadioButton Then Return If(c.Checked, "Y", "N")
        Return c.Text
    End Function

    Private Sub SetValue(ByVal name As String, ByVal value As String)
        Dim c As Object = Controls.Find(name, True)(0)
        If TypeOf c Is CheckBox OrElse TypeOf c Is RadioButton Then
            c.Checked = (value = "Y")
        Else
            c.Text = value
        End If
    End Sub

    ' The values are read when the window is made, so frmDebug finds opemail, and again when it opens.
    Public Sub New()
        InitializeComponent()
        ReadSettings()
    End Sub

    Private Sub OPControls_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReadSettings()
    End Sub

    Private Sub ReadSettings()
        If Not File.Exists(GetSavePatinfoh()) Then Exit Sub
        Try
            Using con As SQLiteConnection = GetConinfo()
                con.Open()
                Dim cmd As New SQLiteCommand(String.Format("SELECT * FROM info{0} WHERE id=@id", strcallbk), con)
                cmd.Parameters.AddWithValue("@id", Getid)
                Using r As SQLiteDataReader = cmd.ExecuteReader()
                    If r.Read() Then
                        For Each c As String In Cols
                            SetValue(c, r(c).ToString())
                        Next
                    End If
                End Using
            End Using
            For Each f As String In Flags
                SetValue(f, My.Settings(f).ToString())
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Save. Formwork's Load also clicks it, which does something only while this window is open:
    ''' the edits are saved before Formwork reads them.
    ''' </summary>
    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        Try
            ' The automatic backup runs at the start on the day df names (BKLogfers), so a backup
            ' chosen here is first due today.
            Dim df As String = String.Empty
            If dt.Text = "Day" OrElse dt.Text = "Week" Then
                df = DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))
            End If
            Using con As SQLiteConnection = GetConinfo()
                con.Open()
                Dim cmd As New SQLiteCommand(String.Format("UPDATE info{0} SET {1}, df=@df WHERE id=@id", strcallbk,
                                                           String.Join(", ", Cols.Select(Function(c) c & "=@" & c))), con)
                For Each c As String In Cols
                    cmd.Parameters.AddWithValue("@" & c, GetValue(c))
                Next
                cmd.Parameters.AddWithValue("@df", df)
                cmd.Parameters.AddWithValue("@id", Getid)
                cmd.ExecuteNonQuery()
            End Using
            For Each f As String In Flags
                My.Settings(f) = GetValue(f)
            Next
            My.Settings.Save()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
