' Looks up a callsign's operator name online and shows it in Label11. DoqrzcqLogin fetches a
' session key from the QRZCQ service and stores it in Label16. Countup3, started on a background
' thread by GetqrzcqCallsign, then sends that key with the callsign from callss. Countup2 does the
' same against HamQTH using the id in Label17. Each lookup streams the XML reply and passes
' matching element text to SetFromLookup.
Imports System.Data.SQLite
Imports System.Management
Imports System.Net.WebRequestMethods
Imports System.Security.Cryptography.X509Certificates
Imports OmniRig
Imports System.Threading.Thread

Partial Public Class FormworkDXcontest
    Inherits System.Windows.Forms.Form

    Private WithEvents LKey As Label
    Private WithEvents Label16 As Label
    Private WithEvents Label17 As Label

    Private WithEvents OmniRigEngine As OmniRigX
    Private Sub Countup3()
        ' Any runtime error resumes at the next statement, so a failed request or parse never
        ' reaches the caller.
        On Error GoTo 1
        If CheckInternetConnection() = True Then
            ' With an empty callsign no request is sent and Label11 is left unchanged.
            If callss.Text = String.Empty Then Exit Sub
            Dim LoginUrl As String = String.Format(My.Settings.QrzcqUrl & "?s={0}&callsign={1}&agent=PELNENOR", Label16.Text, callss.Text)
            ' With DTD processing set to Ignore, any DTD in the reply is skipped instead of being
            ' processed.
            Dim verbindung As Xml.XmlReader = New Xml.XmlTextReader(LoginUrl) With {.DtdProcessing = Xml.DtdProcessing.Ignore}
            While verbindung.Read()
                Select Case verbindung.NodeType
                    Case Xml.XmlNodeType.Element
                        If verbindung.Name = "name" Then
                            SetFromLookup(Label11, verbindung.ReadInnerXml())
                        End If
                End Select
            End While
        End If
        Exit Sub
1:
        Resume Next
    End Sub
    Private Sub GetqrzcqCallsign()
        ' As a background thread it does not block the form and does not keep the process alive on
        ' exit.
        Dim qrzThread As New Threading.Thread(AddressOf Countup3)
        qrzThread.IsBackground = True
        qrzThread.Start()
    End Sub


    Public Sub DoqrzcqLogin()
        On Error GoTo 1
        If CheckInternetConnection() = True Then
            Dim LoginUrl As String = String.Format(My.Settings.QrzcqUrl & "?username={0}&password={1}&agent=PELNENOR", qrzcqu, qrzcqp)
            Dim verbindung As Xml.XmlReader = New Xml.XmlTextReader(LoginUrl) With {.DtdProcessing = Xml.DtdProcessing.Ignore}
            While verbindung.Read()
                Select Case verbindung.NodeType
                    Case Xml.XmlNodeType.Element
                        If verbindung.Name = "Key" Then
                            ' The key placed here is the s parameter that Countup3 reads from
                            ' Label16.
                            Label16.Text = verbindung.ReadInnerXml()
                        End If

                End Select
            End While
        End If
        Exit Sub
1:
        Resume Next
    End Sub
    Private Sub Countup2()
        On Error GoTo 1
        If CheckInternetConnection() = True Then
            If callss.Text = String.Empty Then Exit Sub
            ' HamqthUrl is joined directly to "xml.php", so any trailing slash must come from the
            ' setting.
            Dim LoginUrl As String = String.Format(My.Settings.HamqthUrl & "xml.php?id={0}&callsign={1}&prg=PELNENOR", Label17.Text, callss.Text)
            Dim verbindung As Xml.XmlReader = New Xml.XmlTextReader(LoginUrl) With {.DtdProcessing = Xml.DtdProcessing.Ignore}
            While verbindung.Read()
                Select Case verbindung.NodeType
                    Case Xml.XmlNodeType.Element
                        If verbindung.Name = "adr_name" Then
                            SetFromLookup(Label11, verbindung.ReadInnerXml())
                        End If
                End Select
            End While
        End If
        Exit Sub
1:
        Resume Next
    End Sub

End Class
