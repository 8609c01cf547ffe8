' Adds missing columns to two per-callsign SQLite databases under C:\BKHAMLOG. Two
' BackgroundWorkers do the work, and both start together when the form loads. Load clears two
' My.Settings flags and starts both workers. BackgroundWorker1 then runs one ALTER TABLE ... ADD
' per column against table info{strcallbk} in the settings database, while BackgroundWorker2 adds
' two columns in DB{strcallbk}.s3db. Each ALTER has its own Try, so one failing statement does not
' stop the rest, and a failure carrying one specific HResult sets that worker's flag to 1 and
' saves settings from the worker thread. Only BackgroundWorker1 reports progress and closes the
' form when it completes.
Imports System.Data.SQLite
Imports System.IO
''' <summary>
''' The form starts all of its work from Load and then acts as a progress display, through
''' ProgressBar1 and lblStatus, while the schema changes run off the UI thread.
''' </summary>
Public Class FormAUTOUDATAB
    ''' <summary>
    ''' RunWorkerAsync returns at once, so Load finishes and the form paints while both DoWork
    ''' handlers are still running.
    ''' </summary>
    Private Sub FormAUTOUDATAB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' CheckForIllegalCrossThreadCalls is a Shared property of Control, so setting it to
            ' False turns off the cross-thread check for every control in the process. Here it
            ' lets BackgroundWorker1_DoWork set ProgressBar1.Maximum from its worker thread
            ' without the InvalidOperationException the check would otherwise raise.
            CheckForIllegalCrossThreadCalls = False
            ' Each DoWork skips its work when its flag reads 1, so these resets must come before
            ' the workers start. Example: if an earlier run left updatedtable at 1, setting it to
            ' 0 here makes the test at the top of BackgroundWorker1_DoWork pass again, and every
            ' ALTER is tried.
            My.Settings.updatedtable = 0
            My.Settings.updatedtable2 = 0
            ' Save writes the cleared flags to the user settings store before either worker can
            ' set them back to 1 and save again.
            My.Settings.Save()
            'Running the background process
            BackgroundWorker1.RunWorkerAsync()
            ' The two workers run at the same time on thread-pool threads and open different
            ' database files, so neither waits for the other. RunWorkerAsync throws if a worker is
            ' already busy, and the Catch below would show that message.
            BackgroundWorker2.RunWorkerAsync()

        Catch ex As Exception
            ' Only exceptions from the settings calls or from RunWorkerAsync itself reach this
            ' handler. Failures inside DoWork come back through RunWorkerCompleted as e.Error
            ' instead.
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. SQLite's ALTER TABLE ADD takes a single column per statement, so
    ''' each column gets its own command. The progress report at the end sits outside both If
    ''' blocks, so it runs even when the flag is set or the file is absent.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' The flag is compared with the string "1", and Visual Basic's loose comparison lets a
        ' stored 1 match it. Load has just reset the flag to 0, so on a run started from this form
        ' the test passes.
        If My.Settings.updatedtable <> "1" Then
        ' The raw strcallbk goes into the file name without any escaping. For strcallbk = XYZ the
        ' path is C:\BKHAMLOG\settings\infoXYZ.s3db.
        Dim dxleftfile As String = String.Format("C:\BKHAMLOG\settings\info{0}.s3db", strcallbk)
        ' Opening a path that does not exist would make SQLite create an empty file, and there
        ' every ALTER would fail because the table is missing. When the file is absent the whole
        ' block is skipped, but progress is still reported below.
        If File.Exists(dxleftfile) = True Then
            Using conn As New SQLiteConnection
            ' Uses the same path as the existence check. The database file and the table inside it
            ' share the strcallbk suffix, so this connection targets table info{strcallbk}.
            conn.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk)
            ' A new connection starts closed, so the state test only guards the single Open call.
            If (Not conn.State = ConnectionState.Open) Then conn.Open()
            ' Doubles each double quote so strcallbk can sit inside a double-quoted SQLite
            ' identifier. For strcallbk = A"B the table becomes "infoA""B", which SQLite reads as
            ' infoA"B. Without this step, a quote in the callsign would end the identifier early
            ' and break the statement.
            Dim safeCall As String = Replace(strcallbk, """", """""")
            Dim adpx As SQLiteCommand
            adpx = conn.CreateCommand
            ' Every column below follows the same pattern: a fresh command, an ALTER TABLE ADD for
            ' one column, then a private Try. An error on one column, such as SQLite's
            ' duplicate-column error when a column already exists, therefore does not skip the
            ' columns after it. SQLite appends each new column at the end, so on a table that
            ' receives all of them they land in the order written here.
            adpx.CommandText = String.Format("ALTER TABLE ""info{0}"" Add winkey VARCHAR(50)  NULL", safeCall)
            Try
                'Running the Query
                adpx.ExecuteNonQuery()
            Catch ex As Exception
                ' Only an exception with exactly this HResult sets the flag; any other exception
                ' from this ALTER is swallowed without a trace. Setting the flag does not stop the
                ' statements below, and every remaining ALTER is still tried in this run.
                If ex.HResult = -2147467259 Then
                    ' The flag is saved at once, so a 1 persists in user settings even if a later
                    ' statement or the process stops before DoWork ends.
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim adstate As SQLiteCommand
            adstate = conn.CreateCommand
            ' Same pattern on the same table and connection. The variable name here does not match
            ' the column it adds.
            adstate.CommandText = String.Format("ALTER TABLE ""info{0}"" Add pttkey VARCHAR(50)  NULL", safeCall)
            Try
                'Running the Query
                adstate.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim adzip As SQLiteCommand
            adzip = conn.CreateCommand
            ' A column added with DEFAULT makes SQLite return that literal for every row that
            ' already exists. Rows written before this upgrade read 'PTT=RST - Key=DRT' here,
            ' while columns added without DEFAULT read NULL.
            adzip.CommandText = String.Format("ALTER TABLE ""info{0}"" Add PTTRTSDTR VARCHAR(50) DEFAULT 'PTT=RST - Key=DRT' NULL", safeCall)
            Try
                'Running the Query
                adzip.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim adbk As SQLiteCommand
            adbk = conn.CreateCommand
            adbk.CommandText = String.Format("ALTER TABLE ""info{0}"" Add PelneNorRig VARCHAR(50) NULL", safeCall)
            Try
                'Running the Query
                adbk.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim omni As SQLiteCommand
            omni = conn.CreateCommand
            omni.CommandText = String.Format("ALTER TABLE ""info{0}"" Add OmniRig VARCHAR(50) NULL", safeCall)
            Try
                'Running the Query
                omni.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim rig As SQLiteCommand
            rig = conn.CreateCommand
            rig.CommandText = String.Format("ALTER TABLE ""info{0}"" Add RadioType VARCHAR(50) NULL", safeCall)
            Try
                'Running the Query
                rig.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim civaddr As SQLiteCommand
            civaddr = conn.CreateCommand
            civaddr.CommandText = String.Format("ALTER TABLE ""info{0}"" Add CIVA VARCHAR(50) NULL", safeCall)
            Try
                'Running the Query
                civaddr.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim cmbSerialPortd As SQLiteCommand
            cmbSerialPortd = conn.CreateCommand
            ' The serial-port group, from cmbSerialPort to comboFlowControl, is nullable text with
            ' no default, so existing rows read NULL for all of these columns until something
            ' writes them.
            cmbSerialPortd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add cmbSerialPort VARCHAR(50) NULL", safeCall)
            Try
                'Running the Query
                cmbSerialPortd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim cmbBaudd As SQLiteCommand
            cmbBaudd = conn.CreateCommand
            cmbBaudd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add cmbBaud VARCHAR(50) NULL", safeCall)
            Try
                'Running the Query
                cmbBaudd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim cmbDataBitsd As SQLiteCommand
            cmbDataBitsd = conn.CreateCommand
            cmbDataBitsd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add cmbDataBits VARCHAR(50) NULL", safeCall)
            Try
                'Running the Query
                cmbDataBitsd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim cmbParityd As SQLiteCommand
            cmbParityd = conn.CreateCommand
            cmbParityd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add cmbParity VARCHAR(50) NULL", safeCall)
            Try
                'Running the Query
                cmbParityd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim cmbStopBitsd As SQLiteCommand
            cmbStopBitsd = conn.CreateCommand
            cmbStopBitsd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add cmbStopBits VARCHAR(50) NULL", safeCall)
            Try
                'Running the Query
                cmbStopBitsd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim comboFlowControld As SQLiteCommand
            comboFlowControld = conn.CreateCommand
            comboFlowControld.CommandText = String.Format("ALTER TABLE ""info{0}"" Add comboFlowControl VARCHAR(50) NULL", safeCall)
            Try
                'Running the Query
                comboFlowControld.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim NUD_NumberOfRowsPerStickerd As SQLiteCommand
            NUD_NumberOfRowsPerStickerd = conn.CreateCommand
            ' Number-like defaults such as '3', '1', '402' and '150' are quoted literals in
            ' VARCHAR columns. Each existing row therefore holds the text '3' here, not the
            ' integer 3.
            NUD_NumberOfRowsPerStickerd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add NUD_NumberOfRowsPerSticker VARCHAR(50) DEFAULT '3' NULL", safeCall)
            Try
                'Running the Query
                NUD_NumberOfRowsPerStickerd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim NUD_TheSpaceBetweenStickersd As SQLiteCommand
            NUD_TheSpaceBetweenStickersd = conn.CreateCommand
            NUD_TheSpaceBetweenStickersd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add NUD_TheSpaceBetweenStickers VARCHAR(50) DEFAULT '3' NULL", safeCall)
            Try
                'Running the Query
                NUD_TheSpaceBetweenStickersd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim NUD_BorderSized As SQLiteCommand
            NUD_BorderSized = conn.CreateCommand
            NUD_BorderSized.CommandText = String.Format("ALTER TABLE ""info{0}"" Add NUD_BorderSize VARCHAR(50) DEFAULT '1' NULL", safeCall)
            Try
                'Running the Query
                NUD_BorderSized.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim NUD_BorderRadiusd As SQLiteCommand
            NUD_BorderRadiusd = conn.CreateCommand
            NUD_BorderRadiusd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add NUD_BorderRadius VARCHAR(50) DEFAULT '1' NULL", safeCall)
            Try
                'Running the Query
                NUD_BorderRadiusd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim NUD_StickerWidthd As SQLiteCommand
            NUD_StickerWidthd = conn.CreateCommand
            NUD_StickerWidthd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add NUD_StickerWidth VARCHAR(50) DEFAULT '402' NULL", safeCall)
            Try
                'Running the Query
                NUD_StickerWidthd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim NUD_StickerHeightd As SQLiteCommand
            NUD_StickerHeightd = conn.CreateCommand
            NUD_StickerHeightd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add NUD_StickerHeight VARCHAR(50) DEFAULT '150' NULL", safeCall)
            Try
                'Running the Query
                NUD_StickerHeightd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim NUD_NumberOfStickersColumnsd As SQLiteCommand
            NUD_NumberOfStickersColumnsd = conn.CreateCommand
            NUD_NumberOfStickersColumnsd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add NUD_NumberOfStickersColumns VARCHAR(50) DEFAULT '2' NULL", safeCall)
            Try
                'Running the Query
                NUD_NumberOfStickersColumnsd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim topdd As SQLiteCommand
            topdd = conn.CreateCommand
            ' The defaults '10.92' and '9.91' are also stored as text, written with a dot as the
            ' decimal separator.
            topdd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add topx VARCHAR(50) DEFAULT '10.92' NULL", safeCall)
            Try
                'Running the Query
                topdd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim leftdd As SQLiteCommand
            leftdd = conn.CreateCommand
            leftdd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add leftx VARCHAR(50) DEFAULT '9.91' NULL", safeCall)
            Try
                'Running the Query
                leftdd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim jt As SQLiteCommand
            jt = conn.CreateCommand
            ' JT65Path is declared VARCHAR(200) and the others VARCHAR(50), but SQLite gives them
            ' all TEXT affinity and does not enforce the length. A longer value is stored in full
            ' in any of these columns.
            jt.CommandText = String.Format("ALTER TABLE ""info{0}"" Add JT65Path VARCHAR(200)  NULL", safeCall)
            Try
                'Running the Query
                jt.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try

            Dim botdd As SQLiteCommand
            botdd = conn.CreateCommand
            ' Bottom here, and Right below, default to the text '0.0' for existing rows.
            botdd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add Bottom VARCHAR(50) DEFAULT '0.0' NULL", safeCall)
            Try
                'Running the Query
                botdd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try

            Dim dxcontestd As SQLiteCommand
            dxcontestd = conn.CreateCommand
            dxcontestd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add dxcontest VARCHAR(50) NULL", safeCall)
            Try
                'Running the Query
                dxcontestd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try

            Dim rightd As SQLiteCommand
            rightd = conn.CreateCommand
            rightd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add Right VARCHAR(50) DEFAULT '0.0' NULL", safeCall)
            Try
                'Running the Query
                rightd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try

            Dim networkpcd As SQLiteCommand
            networkpcd = conn.CreateCommand
            ' networkpc and the WSJT and JTDX flag columns below all default to 'N', so rows
            ' created before the upgrade read 'N' and not NULL.
            networkpcd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add networkpc VARCHAR(50) DEFAULT 'N' NULL", safeCall)
            Try
                'Running the Query
                networkpcd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim wsjtupd As SQLiteCommand
            wsjtupd = conn.CreateCommand
            wsjtupd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add WSJTupdc VARCHAR(50) DEFAULT 'N' NULL", safeCall)
            Try
                'Running the Query
                wsjtupd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim wsjtupdadf As SQLiteCommand
            wsjtupdadf = conn.CreateCommand
            wsjtupdadf.CommandText = String.Format("ALTER TABLE ""info{0}"" Add WSJTupdadf VARCHAR(50) DEFAULT 'N' NULL", safeCall)
            Try
                'Running the Query
                wsjtupdadf.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim wsjtipaddrcalld As SQLiteCommand
            wsjtipaddrcalld = conn.CreateCommand
            wsjtipaddrcalld.CommandText = String.Format("ALTER TABLE ""info{0}"" Add WSJTipaddrcall VARCHAR(50) DEFAULT '127.0.0.1' NULL", safeCall)
            Try
                'Running the Query
                wsjtipaddrcalld.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim wsjtipaddradfd As SQLiteCommand
            wsjtipaddradfd = conn.CreateCommand
            wsjtipaddradfd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add WSJTipaddradf VARCHAR(50) DEFAULT '127.0.0.1' NULL", safeCall)
            Try
                'Running the Query
                wsjtipaddradfd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim wsjtportcalld As SQLiteCommand
            wsjtportcalld = conn.CreateCommand
            wsjtportcalld.CommandText = String.Format("ALTER TABLE ""info{0}"" Add WSJTportcall VARCHAR(50) DEFAULT '2237' NULL", safeCall)
            Try
                'Running the Query
                wsjtportcalld.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim wsjtportadfd As SQLiteCommand
            wsjtportadfd = conn.CreateCommand
            wsjtportadfd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add WSJTportadf VARCHAR(50) DEFAULT '2333' NULL", safeCall)
            Try
                'Running the Query
                wsjtportadfd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim fnamed As SQLiteCommand
            fnamed = conn.CreateCommand
            ' fname, add1, add2 and the TextBox city, state and zip columns have no default, so
            ' existing rows read NULL for them.
            fnamed.CommandText = String.Format("ALTER TABLE ""info{0}"" Add fname VARCHAR(50)  NULL", safeCall)
            Try
                'Running the Query
                fnamed.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim add1d As SQLiteCommand
            add1d = conn.CreateCommand
            add1d.CommandText = String.Format("ALTER TABLE ""info{0}"" Add add1 VARCHAR(50) NULL", safeCall)
            Try
                'Running the Query
                add1d.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim add2d As SQLiteCommand
            add2d = conn.CreateCommand
            add2d.CommandText = String.Format("ALTER TABLE ""info{0}"" Add add2 VARCHAR(50) NULL", safeCall)
            Try
                'Running the Query
                add2d.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim TextBoxcityd As SQLiteCommand
            TextBoxcityd = conn.CreateCommand
            TextBoxcityd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add TextBoxcity VARCHAR(50) NULL", safeCall)
            Try
                'Running the Query
                TextBoxcityd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim TextBoxstated As SQLiteCommand
            TextBoxstated = conn.CreateCommand
            TextBoxstated.CommandText = String.Format("ALTER TABLE ""info{0}"" Add TextBoxstate VARCHAR(50) NULL", safeCall)
            Try
                'Running the Query
                TextBoxstated.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim TextBoxzipd As SQLiteCommand
            TextBoxzipd = conn.CreateCommand
            TextBoxzipd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add TextBoxzip VARCHAR(50) NULL", safeCall)
            Try
                'Running the Query
                TextBoxzipd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim JTDXipaddrd As SQLiteCommand
            JTDXipaddrd = conn.CreateCommand
            JTDXipaddrd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add JTDXipaddr VARCHAR(50) DEFAULT '127.0.0.1' NULL", safeCall)
            Try
                'Running the Query
                JTDXipaddrd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim JTDXportd As SQLiteCommand
            JTDXportd = conn.CreateCommand
            JTDXportd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add JTDXport VARCHAR(50) DEFAULT '52001' NULL", safeCall)
            Try
                'Running the Query
                JTDXportd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim JTDXupdd As SQLiteCommand
            JTDXupdd = conn.CreateCommand
            JTDXupdd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add JTDXupd VARCHAR(50) DEFAULT 'N' NULL", safeCall)
            Try
                'Running the Query
                JTDXupdd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim JTDXPathd As SQLiteCommand
            JTDXPathd = conn.CreateCommand
            ' A backslash is an ordinary character in both SQLite string literals and Visual Basic
            ' strings, so this default path is stored exactly as written. Only a single quote
            ' would need doubling inside the literal.
            JTDXPathd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add JTDXPath VARCHAR(50) DEFAULT 'C:\JTDX\JTDX\bin' NULL", safeCall)
            Try
                'Running the Query
                JTDXPathd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim WSJTPathd As SQLiteCommand
            WSJTPathd = conn.CreateCommand
            ' Unlike JTDXPath above, whose default names a folder, this default names an
            ' executable file.
            WSJTPathd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add WSJTPath VARCHAR(50) DEFAULT 'C:\WSJT\wsjtx\bin\wsjtx.exe' NULL", safeCall)
            Try
                'Running the Query
                WSJTPathd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim socialhamsUd As SQLiteCommand
            socialhamsUd = conn.CreateCommand
            socialhamsUd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add socialhamsU VARCHAR(50) NULL", safeCall)
            Try
                'Running the Query
                socialhamsUd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    My.Settings.Save()
                End If
            End Try
            Dim socialhamsPd As SQLiteCommand
            socialhamsPd = conn.CreateCommand
            socialhamsPd.CommandText = String.Format("ALTER TABLE ""info{0}"" Add socialhamsP VARCHAR(50) NULL", safeCall)
            Try
                'Running the Query
                socialhamsPd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable = 1
                    ' This Save runs on BackgroundWorker1's thread, possibly while
                    ' BackgroundWorker2 saves updatedtable2 to the same settings store.
                    My.Settings.Save()
                End If
            End Try
            ' An exception outside the per-column Try blocks ends DoWork before this line, and the
            ' Using block then releases the connection.
            conn.Close()
            End Using
        End If
        End If
        ' ProgressBar's default Maximum is 100, so raising it first is required. Setting Value to
        ' 1000 against a Maximum of 100 would throw ArgumentOutOfRangeException in
        ' ProgressChanged. Setting Maximum from the worker thread relies on the cross-thread
        ' setting in Load.
        ProgressBar1.Maximum = 1000
        ' ReportProgress throws unless WorkerReportsProgress is enabled on the component. The
        ' number is passed through unchanged as ProgressPercentage, with no range check here, so
        ' 1000 arrives as is.
        BackgroundWorker1.ReportProgress(1000)

    End Sub
    ''' <summary>
    ''' BackgroundWorker raises this event on the thread that called RunWorkerAsync. Here that is
    ''' the UI thread, from Load, so the controls are updated on their own thread.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        'Updating the progress bar and status label with the percentage of the job done.
        ProgressBar1.Value = e.ProgressPercentage
        ' The number is shown as given. The one report of 1000 therefore reads "1000 Percent
        ' Completed!".
        lblStatus.Text = e.ProgressPercentage & " Percent Completed!"
    End Sub
    ''' <summary>
    ''' Only this worker's completion closes the form. Nothing here waits for BackgroundWorker2,
    ''' which has no completion handler. An exception in DoWork is shown instead of "DONE!".
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' e.Error is set when DoWork ends with an exception outside the per-column Try blocks,
        ' such as Open failing on the database file. Return skips the success path below, so Close
        ' runs only once.
        If e.Error IsNot Nothing Then
            lblStatus.Text = e.Error.Message
            ' Restores the cursor before the modal message box, so the user is not left with a
            ' busy pointer while the box is open.
            Me.Cursor = Cursors.Default
            MsgBox(e.Error.Message)
            Me.Close()
            Return
        End If
        'When processing finially completes, notify the user.
        lblStatus.Text = "DONE!"
        Me.Cursor = Cursors.Default
        ' Sleep blocks the UI thread, so the form stays unresponsive for 3000 ms before the
        ' message appears. MsgBox is modal, so Close runs only after the user dismisses it.
        System.Threading.Thread.Sleep(3000)
        MsgBox("DONE! ")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds two columns to DB{strcallbk}.s3db. Unlike BackgroundWorker1, it does not check that the
    ''' file exists and does not report progress, so its work leaves no mark on the form. An
    ''' exception that escapes this method is not shown by this form.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        ' The early exit happens before the connection is created, so no database file is opened
        ' or created when the flag is 1.
        If My.Settings.updatedtable2 = "1" Then Exit Sub

        Using conn As New SQLiteConnection
        ' Two spaces follow "Data Source=". This file sits directly in C:\BKHAMLOG, not in the
        ' settings subfolder. If the file is missing, System.Data.SQLite creates it by default,
        ' and both ALTERs below then raise errors because neither table exists there.
        conn.ConnectionString = String.Format("Data Source=  C:\BKHAMLOG\DB{0}.s3db", strcallbk)
        If (Not conn.State = ConnectionState.Open) Then conn.Open()

        ' Same quote doubling as in BackgroundWorker1. Only the second statement uses it, because
        ' the first names a fixed table.
        Dim safeCall As String = Replace(strcallbk, """", """""")
        Dim adpx As SQLiteCommand
        adpx = conn.CreateCommand
        ' BKDXclust is a fixed table name with no callsign suffix, unlike the DB{strcallbk} table
        ' altered next.
        adpx.CommandText = "ALTER TABLE BKDXclust Add actband VARCHAR(50)  NULL"
        Try
            'Running the Query
            adpx.ExecuteNonQuery()
        Catch ex As Exception
            ' Same HResult test as in BackgroundWorker1, but it sets updatedtable2, the flag this
            ' worker reads on entry.
            If ex.HResult = -2147467259 Then
                My.Settings.updatedtable2 = 1
                My.Settings.Save()
            End If
        End Try
        Dim adstate As SQLiteCommand
        adstate = conn.CreateCommand
        ' The table name DB{strcallbk} matches the database file name, and the identifier is
        ' double-quoted with the escaped callsign.
        adstate.CommandText = String.Format("ALTER TABLE ""DB{0}"" Add submode VARCHAR(50)  NULL", safeCall)
        Try
            'Running the Query
            adstate.ExecuteNonQuery()
        Catch ex As Exception
            If ex.HResult = -2147467259 Then
                My.Settings.updatedtable2 = 1
                My.Settings.Save()
            End If
        End Try
        ' The explicit Close ends the session right after the second statement. End Using then
        ' disposes the connection either way.
        conn.Close()
        End Using
    End Sub
 
End Class
