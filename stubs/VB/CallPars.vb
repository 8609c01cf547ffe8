' Stands in for CallPars, the COM callsign parser: finds a call's DXCC entity in a prefix list
' (format: see the head of data/prefix.lst).
Imports System.IO
Imports System.Runtime.InteropServices

Namespace CallPars
    <ComVisible(True), ProgId("CallPars.CallsignParser")>
    Public Class CallsignParser
        Private _file, _call As String
        Private lines As New List(Of String())
        Private ReadOnly hits As New List(Of PrefixInfo)

        Public Property PrefixFile As String
            Get
                Return _file
            End Get
            Set(value As String)
                _file = value
                lines.Clear()
                For Each l In File.ReadAllLines(value)
                    If l.Trim <> "" AndAlso Not l.StartsWith("#") Then lines.Add(l.Split("|"c))
                Next
            End Set
        End Property

        Public Property Callsign As String
            Get
                Return _call
            End Get
            Set(value As String)
                _call = value
                hits.Clear()
                Dim c = Base(UCase(Trim(value))), best = 0
                For Each f In lines
                    For Each p In f(0).Split(" "c)
                        If p <> "" AndAlso p.Length >= best AndAlso c.StartsWith(p) Then
                            If p.Length > best Then hits.Clear() : best = p.Length
                            hits.Add(New PrefixInfo(p, f))
                        End If
                    Next
                Next
            End Set
        End Property

        ' DL/N0CALL and N0CALL/DL give DL; N0CALL/P, /M, /MM, /QRP or /4 give N0CALL.
        Private Shared Function Base(c As String) As String
            Dim r As String = Nothing
            For Each s In c.Split("/"c)
                If s = "" OrElse IsNumeric(s) OrElse Array.IndexOf({"P", "M", "MM", "AM", "A", "QRP"}, s) >= 0 Then Continue For
                If r Is Nothing OrElse s.Length < r.Length Then r = s
            Next
            Return If(r, c)
        End Function

        Public ReadOnly Property HitCount As Integer
            Get
                Return hits.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As PrefixInfo
            Get
                Return hits(index)
            End Get
        End Property

        Public ReadOnly Property Info(index As Integer) As PrefixInfo
            Get
                Return hits(index)
            End Get
        End Property
    End Class

    Public Class PrefixInfo
        Private ReadOnly f As String(), attribs As String()
        Public ReadOnly Property Prefix As String

        Friend Sub New(p As String, fields As String())
            Prefix = p
            f = fields
            attribs = If(fields.Length > 10 AndAlso fields(10) <> "", fields(10).Split(";"c), New String() {})
        End Sub

        Public ReadOnly Property Territory As String
            Get
                Return f(1)
            End Get
        End Property
        Public ReadOnly Property Province As String
            Get
                Return f(2)
            End Get
        End Property
        Public ReadOnly Property City As String
            Get
                Return f(3)
            End Get
        End Property
        Public ReadOnly Property Continent As String
            Get
                Return f(4)
            End Get
        End Property
        Public ReadOnly Property CQ As String
            Get
                Return f(5)
            End Get
        End Property
        Public ReadOnly Property ITU As String
            Get
                Return f(6)
            End Get
        End Property
        Public ReadOnly Property Latitude As String
            Get
                Return f(7)
            End Get
        End Property
        Public ReadOnly Property Longitude As String
            Get
                Return f(8)
            End Get
        End Property
        Public ReadOnly Property ADIF As String
            Get
                Return f(9)
            End Get
        End Property
        Public ReadOnly Property AttribCount As Integer
            Get
                Return attribs.Length
            End Get
        End Property
        Public ReadOnly Property Attrib(index As Integer) As String
            Get
                Return attribs(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As String
            Get
                Return attribs(index)
            End Get
        End Property
    End Class
End Namespace
