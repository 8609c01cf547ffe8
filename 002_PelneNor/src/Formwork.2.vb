' Looks up amateur radio callsign details from the QRZCQ and HamQTH XML services and copies the
' returned fields into the form's lookup controls through SetFromLookup. Each service has a login
' routine that reads a session key from the service's XML reply and keeps it in a hidden label
' (Label18 for QRZCQ, Label17 for HamQTH). The matching lookup routine later puts that label's
' text into its request URL, so login has to run before lookups return data. Lookups are started
' on background threads so the form is not held up by the network request. Every routine uses On
' Error Resume Next, so a failed request or parse ends quietly and errors do not reach the caller.
Imports System.Data.SQLite
Imports System.Xml
Imports System.Threading

Imports SlimDX.DirectInput
Imports System.ComponentModel

Partial Public Class Formwork
    Inherits System.Windows.Forms.Form

    Public WithEvents lblDisplay As System.Windows.Forms.Label
    Private WithEvents Label17 As System.Windows.Forms.Label
    Private WithEvents Label18 As System.Windows.Forms.Label

#Region "getting qrz information"

    ''' <summary>
    ''' Opens the callsign's QRZ.com page in the default browser when a connection is found;
    ''' otherwise it only shows a message box.
    ''' </summary>
    Private Sub Qrz_Click(sender As Object, e As EventArgs) Handles qrz.Click
        On Error GoTo err1
        If CheckInternetConnection() = True Then
            Dim url As String = $"http://www.qrz.com/db/{calls.Text}"
            Process.Start(url)
        Else
            MsgBox("Computer is not connected to the internet !!!")
        End If
        Exit Sub
' Resume Next continues with the statement after the one that failed, so an error from
' Process.Start is swallowed.
err1:
        Resume Next

    End Sub
    ''' <summary>
    ''' Does the QRZCQ lookup and runs on the thread started by GetqrzcqCallsign; an empty callsign
    ''' returns before any request is sent.
    ''' </summary>
    Private Sub Countup3()
        On Error GoTo err1
        If CheckInternetConnection() = True Then
            If Me.calls.Text = String.Empty Then
                Exit Sub
            End If
            Dim url As String
            ' The s parameter is the session key that DoqrzcqLogin stored in Label18.
            url = $"{My.Settings.QrzcqUrl}?s={Label18.Text}&callsign={calls.Text}&agent=PELNENOR"
            Dim reader As XmlReader
            reader = New XmlTextReader(url) With {.DtdProcessing = DtdProcessing.Ignore}

            ' Reads the reply node by node and copies the text of each recognised element;
            ' elements with other names are skipped, and a repeated element is passed to
            ' SetFromLookup again.
            While reader.Read()

                Select Case reader.NodeType
                    Case XmlNodeType.Element
                        If reader.Name = "name" Then
                            SetFromLookup(Lfullname, reader.ReadString)
                        End If
                        If reader.Name = "qth" Then
                            SetFromLookup(Me.qth, reader.ReadString)
                        End If

                        If reader.Name = "locator" Then
                            SetFromLookup(wkinfo.GRIDSQUARE, reader.ReadString)
                        End If
                        If reader.Name = "qsl_via" Then
                            SetFromLookup(wkinfo.Lqslmgr, reader.ReadString)
                        End If
                        If reader.Name = "latitude" Then
                            SetFromLookup(wkinfo.LAT, reader.ReadString)
                        End If
                        If reader.Name = "longitude" Then
                            SetFromLookup(wkinfo.LON, reader.ReadString)

                        End If
                        If reader.Name = "state" Then
                            SetFromLookup(state, reader.ReadString)
                        End If
                End Select
            End While
        End If
        Exit Sub
err1:
        Resume Next
    End Sub

    Private Sub GetqrzcqCallsign()
        ' Runs Countup3 as a background thread, so it does not keep the application alive on exit.
        Dim thread2 As New System.Threading.Thread(AddressOf Countup3)

        thread2.IsBackground = True
        thread2.Start()

    End Sub
    ''' <summary>
    ''' Asks QRZCQ for a session key using the stored credentials.
    ''' </summary>
    Public Sub DoqrzcqLogin()
        On Error GoTo err1
        If CheckInternetConnection() = True Then
            Dim url As String

            url = $"{My.Settings.QrzcqUrl}?username={qrzcqu}&password={qrzcqp}&agent=PELNENOR"
            Dim reader As XmlReader
            reader = New XmlTextReader(url) With {.DtdProcessing = DtdProcessing.Ignore}

            While reader.Read()

                Select Case reader.NodeType
                    Case XmlNodeType.Element
                        If reader.Name = "Key" Then
                            ' Only the Key element is kept, and its inner XML becomes the value
                            ' Countup3 later sends as s.
                            Label18.Text = reader.ReadInnerXml
                        End If
                End Select
            End While
        End If


        Exit Sub
err1:
        Resume Next

    End Sub

    ''' <summary>
    ''' Does the HamQTH lookup the same way as Countup3, but the reply uses other tag names
    ''' (adr_name, us_state, grid) for the same form fields.
    ''' </summary>
    Private Sub Countup2()
        On Error GoTo err1
        If CheckInternetConnection() = True Then
            If Me.calls.Text = String.Empty Then
                Exit Sub
            End If
            Dim url As String
            ' The id parameter is the session_id that DohamqthLogin stored in Label17.
            url = $"{My.Settings.HamqthUrl}xml.php?id={Label17.Text}&callsign={calls.Text}&prg=PELNENOR"
            Dim reader As XmlReader
            reader = New XmlTextReader(url) With {.DtdProcessing = DtdProcessing.Ignore}

            While reader.Read()


                Select Case reader.NodeType
                    Case XmlNodeType.Element
                        If reader.Name = "adr_name" Then
                            SetFromLookup(Lfullname, reader.ReadString)
                        End If
                        If reader.Name = "us_state" Then
                            SetFromLookup(Me.state, reader.ReadString)
                        End If
                        If reader.Name = "qth" Then
                            SetFromLookup(Me.qth, reader.ReadString)
                        End If
                        If reader.Name = "grid" Then
                            SetFromLookup(wkinfo.GRIDSQUARE, reader.ReadString)

                        End If
                        If reader.Name = "qsl_via" Then
                            SetFromLookup(wkinfo.Lqslmgr, reader.ReadString)
                        End If
                        If reader.Name = "latitude" Then
                            SetFromLookup(wkinfo.LAT, reader.ReadString)
                        End If
                        If reader.Name = "longitude" Then
                            SetFromLookup(wkinfo.LON, reader.ReadString)

                        End If
                End Select
            End While
        End If
        Exit Sub
err1:
        Resume Next
    End Sub

    Private Sub GethCallsign()
        ' Background thread for Countup2, started the same way as the QRZCQ lookup.
        Dim thread2 As New System.Threading.Thread(AddressOf Countup2)

        thread2.IsBackground = True
        thread2.Start()

    End Sub

    ''' <summary>
    ''' Gets a HamQTH session id from the stored user name and password.
    ''' </summary>
    Public Sub DohamqthLogin()
        On Error GoTo err1
        If CheckInternetConnection() = True Then
            Dim url As String

            url = $"{My.Settings.HamqthUrl}xml.php?u={hamqthu}&p={hamqthp}"
            Dim reader As XmlReader
            reader = New XmlTextReader(url) With {.DtdProcessing = DtdProcessing.Ignore}

            While reader.Read()


                Select Case reader.NodeType
                    Case XmlNodeType.Element
                        If reader.Name = "session_id" Then
                            ' Stores the session id in Label17, where Countup2 reads it.
                            Label17.Text = reader.ReadInnerXml
                        End If

                End Select
            End While
        End If


        Exit Sub
err1:
        Resume Next
    End Sub


#End Region
End Class
