' Stands in for the servers PelneNor talks to: callbooks, QSO upload services, the LoTW and eQSL downloads, the update
' server, the internet check, a DX cluster and mail servers. All listen on 127.0.0.1 and work on the store folder.
' mono Services.exe [store [http-port [pid to end with [PelneNor.exe whose settings to point here]]]]
Module Program
    Public Store As String

    Sub Main(args As String())
        Store = Path.GetFullPath(If(args.Length > 0, args(0), "services-data"))
        Dim port = If(args.Length > 1, CInt(args(1)), 8070)
        Dim seed = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")
        For Each f In Directory.GetFiles(seed, "*", SearchOption.AllDirectories)
            Dim d = Store & f.Substring(seed.Length)
            Directory.CreateDirectory(Path.GetDirectoryName(d))
            If Not File.Exists(d) Then File.Copy(f, d)
        Next
        Http.Start(port)
        For Each a As Action In {Sub() Smtp.Start(), Sub() Cluster.Start(7300)}
            Try
                a()
            Catch ex As Exception
                Console.Error.WriteLine(ex.Message)
            End Try
        Next
        Dim b = $"=http://127.0.0.1:{port}/"
        Dim settings = {"InternetCheckUrl" & b, "QrzXmlUrl" & b & "qrz/", "QrzcqUrl" & b & "qrzcq", "HamqthUrl" & b & "hamqth/",
            "QrzLogbookUrl" & b & "qrzlog", "HrdlogUrl" & b & "hrdlog", "ClublogUrl" & b & "clublog", "EqslUrl" & b & "eqsl/",
            "SocialhamsUrl" & b & "socialhams", "LotwUrl" & b & "lotw", "UpdateUrl" & b & "update/", "ErrorSmtpHost=127.0.0.1",
            "SpcSmtpHost=127.0.0.1", "OqrsSmtpHost=127.0.0.1", "ClusterHost=127.0.0.1", "OqrsMySql=Server=127.0.0.1;Database=your_database;Uid=your_user;Pwd=your_password"}
        If args.Length > 3 Then PointSettings(args(3), settings)
        Dim st = Path.Combine(Store, "settings.txt")
        File.Delete(st)
        File.WriteAllLines(st & ".tmp", settings)
        File.Move(st & ".tmp", st)
        If args.Length < 3 Then Threading.Thread.Sleep(-1)
        Do
            Threading.Thread.Sleep(1000)
        Loop While Directory.Exists("/proc/" & args(2))
        End
    End Sub

    ' Writes the settings into the user.config that Mono's settings provider reads for that PelneNor.exe.
    Sub PointSettings(exe As String, settings As String())
        Dim h = Security.Cryptography.SHA1.Create().ComputeHash(Text.Encoding.UTF8.GetBytes("file://" & Path.GetFullPath(exe)))
        Dim f = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "PelneNor",
                             "PelneNor.exe_Url_" & String.Concat(h.Select(Function(x) x.ToString("x2"))), "user.config")
        Dim c = If(File.Exists(f), XDocument.Load(f), New XDocument(
            <configuration>
                <configSections>
                    <sectionGroup name="userSettings" type="System.Configuration.UserSettingsGroup, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089">
                        <section name="PelneNor.My.MySettings" type="System.Configuration.ClientSettingsSection, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089" requirePermission="false"/>
                    </sectionGroup>
                </configSections>
                <userSettings><PelneNor.My.MySettings/></userSettings>
            </configuration>))
        Dim s = c.Root.Element("userSettings").Element("PelneNor.My.MySettings")
        For Each v In settings
            Dim n = v.Substring(0, v.IndexOf("="c))
            s.Elements("setting").Where(Function(e) e.@name = n).Remove()
            s.Add(<setting name=<%= n %> serializeAs="String"><value><%= v.Substring(n.Length + 1) %></value></setting>)
        Next
        Directory.CreateDirectory(Path.GetDirectoryName(f))
        c.Save(f)
    End Sub
End Module
