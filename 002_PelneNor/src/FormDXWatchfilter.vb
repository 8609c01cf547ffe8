''' <summary>
''' Keeps three groups of checkboxes, ssb, cw and Data, in step with string settings that hold "Y"
''' for ticked and "N" for unticked. Each band box's CheckedChanged handler writes its own setting
''' and saves at once. Load copies the stored letters back onto the boxes; since Handles clauses are
''' already wired, each box that changes there reruns its handler and saves the same letter again.
''' CheckBox1, CheckBox2 and CheckBox3 set every box in the ssb, cw and Data groups, and each
''' changed box saves itself through its own handler before the group flag DXALLDX1, DXALLDX2 or
''' DXALLDX3 is saved.
''' </summary>
Public Class FormDXWatchfilter
    ''' <summary>
    ''' Checked is Boolean, so exactly one branch runs on every call. The handler fires on user
    ''' clicks and whenever Load or CheckBox1_CheckedChanged changes this box, but never when
    ''' Checked is assigned the value it already has.
    ''' </summary>
    Private Sub Check6mssb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check6mssb.CheckedChanged
        ' Anything thrown by Save, such as a failure writing the user settings, lands in the
        ' Catch; by then m6ssb already holds the new letter in memory.
        Try
            If Check6mssb.Checked = True Then
                My.Settings.m6ssb = "Y"
                ' Saving on every toggle keeps the stored value in step with the box without any
                ' later save step. Example: ticking Check6mssb stores "Y", unticking it stores
                ' "N", and the next Load reads that letter back.
                My.Settings.Save()

            ElseIf Check6mssb.Checked = False Then
                My.Settings.m6ssb = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            ' The message is shown and the handler returns; the box keeps its new state, so the
            ' stored value may lag behind the box until a later Save succeeds.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as Check6mssb, for m10ssb. CheckBox1_CheckedChanged reaches it by setting
    ''' Check10mssb, and it runs only if that actually changes the box.
    ''' </summary>
    Private Sub Check10mssb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check10mssb.CheckedChanged
        Try
            If Check10mssb.Checked = True Then
                My.Settings.m10ssb = "Y"
                My.Settings.Save()

            ElseIf Check10mssb.Checked = False Then
                My.Settings.m10ssb = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes only m12ssb, so the order in which ssb boxes change never affects another box's
    ''' stored value.
    ''' </summary>
    Private Sub Check12mssb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check12mssb.CheckedChanged
        Try
            If Check12mssb.Checked = True Then
                My.Settings.m12ssb = "Y"
                My.Settings.Save()

            ElseIf Check12mssb.Checked = False Then
                My.Settings.m12ssb = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores m15ssb. When CheckBox1 ticks the whole group, this handler runs and saves before
    ''' DXALLDX1 is written, so the band value reaches storage first.
    ''' </summary>
    Private Sub Check15mssb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check15mssb.CheckedChanged
        Try
            If Check15mssb.Checked = True Then
                My.Settings.m15ssb = "Y"
                My.Settings.Save()

            ElseIf Check15mssb.Checked = False Then
                My.Settings.m15ssb = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Only "Y" or "N" is ever written to m17ssb by this handler, which is why Load's two tests
    ''' cover every value it can produce.
    ''' </summary>
    Private Sub Check17mssb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check17mssb.CheckedChanged
        Try
            If Check17mssb.Checked = True Then
                My.Settings.m17ssb = "Y"
                My.Settings.Save()

            ElseIf Check17mssb.Checked = False Then
                My.Settings.m17ssb = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores m20ssb. One Save per toggle means ticking CheckBox1 with, say, four ssb boxes
    ''' unticked causes four saves from handlers like this one plus one more for DXALLDX1.
    ''' </summary>
    Private Sub Check20mssb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check20mssb.CheckedChanged
        Try
            If Check20mssb.Checked = True Then
                My.Settings.m20ssb = "Y"
                My.Settings.Save()

            ElseIf Check20mssb.Checked = False Then
                My.Settings.m20ssb = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores m40ssb. Unlike Check40mData_CheckedChanged, this handler does not reload settings
    ''' after saving.
    ''' </summary>
    Private Sub Check40mssb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check40mssb.CheckedChanged
        Try
            If Check40mssb.Checked = True Then
                My.Settings.m40ssb = "Y"
                My.Settings.Save()

            ElseIf Check40mssb.Checked = False Then
                My.Settings.m40ssb = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores m80ssb; reached from user clicks, from Load when the stored letter differs from the
    ''' box's starting state, and from CheckBox1.
    ''' </summary>
    Private Sub Check80mssb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check80mssb.CheckedChanged
        Try
            If Check80mssb.Checked = True Then
                My.Settings.m80ssb = "Y"
                My.Settings.Save()

            ElseIf Check80mssb.Checked = False Then
                My.Settings.m80ssb = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores m160ssb. CheckBox1 sets ten ssb boxes and none is a 30 box, while CheckBox2 and
    ''' CheckBox3 each include one; Check60mssb_CheckedChanged is defined after the select-all
    ''' handlers.
    ''' </summary>
    Private Sub Check160mssb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check160mssb.CheckedChanged
        Try
            If Check160mssb.Checked = True Then
                My.Settings.m160ssb = "Y"
                My.Settings.Save()

            ElseIf Check160mssb.Checked = False Then
                My.Settings.m160ssb = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' First of the cw handlers, storing m6cw. These eleven boxes are driven together by
    ''' CheckBox2_CheckedChanged and restored by the cw block in Load.
    ''' </summary>
    Private Sub Check6mcw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check6mcw.CheckedChanged
        Try
            If Check6mcw.Checked = True Then
                My.Settings.m6cw = "Y"
                My.Settings.Save()

            ElseIf Check6mcw.Checked = False Then
                My.Settings.m6cw = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores m10cw. The setting is assigned before Save because Save persists whatever the
    ''' settings object holds at that moment.
    ''' </summary>
    Private Sub Check10mcw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check10mcw.CheckedChanged
        Try
            If Check10mcw.Checked = True Then
                My.Settings.m10cw = "Y"
                My.Settings.Save()

            ElseIf Check10mcw.Checked = False Then
                My.Settings.m10cw = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores m12cw; there is no Reload here, so other in-memory settings are left as they are.
    ''' </summary>
    Private Sub Check12mcw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check12mcw.CheckedChanged
        Try
            If Check12mcw.Checked = True Then
                My.Settings.m12cw = "Y"
                My.Settings.Save()

            ElseIf Check12mcw.Checked = False Then
                My.Settings.m12cw = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores m15cw. A change made from code while the form is still loading saves too, so Load
    ''' itself can write to storage.
    ''' </summary>
    Private Sub Check15mcw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check15mcw.CheckedChanged
        Try
            If Check15mcw.Checked = True Then
                My.Settings.m15cw = "Y"
                My.Settings.Save()

            ElseIf Check15mcw.Checked = False Then
                My.Settings.m15cw = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores m17cw; the handler never touches DXALLDX2, so unticking one cw box leaves that group
    ''' flag unchanged.
    ''' </summary>
    Private Sub Check17mcw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check17mcw.CheckedChanged
        Try
            If Check17mcw.Checked = True Then
                My.Settings.m17cw = "Y"
                My.Settings.Save()

            ElseIf Check17mcw.Checked = False Then
                My.Settings.m17cw = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores m20cw. Example: m20cw is "N" and the user ticks the box; the first branch writes "Y"
    ''' and saves, and a later Load ticks it again.
    ''' </summary>
    Private Sub Check20mcw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check20mcw.CheckedChanged
        Try
            If Check20mcw.Checked = True Then
                My.Settings.m20cw = "Y"
                My.Settings.Save()

            ElseIf Check20mcw.Checked = False Then
                My.Settings.m20cw = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores m30cw. The cw and Data groups each have a 30 box; CheckBox2_CheckedChanged sets this
    ''' one along with the rest of the cw group.
    ''' </summary>
    Private Sub Check30mcw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check30mcw.CheckedChanged
        Try
            If Check30mcw.Checked = True Then
                My.Settings.m30cw = "Y"
                My.Settings.Save()

            ElseIf Check30mcw.Checked = False Then
                My.Settings.m30cw = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores m40cw; an error here leaves the other cw settings untouched, since each handler saves
    ''' only its own value.
    ''' </summary>
    Private Sub Check40mcw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check40mcw.CheckedChanged
        Try
            If Check40mcw.Checked = True Then
                My.Settings.m40cw = "Y"
                My.Settings.Save()

            ElseIf Check40mcw.Checked = False Then
                My.Settings.m40cw = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores m80cw. Runs once per actual change, so CheckBox2 ticking an already ticked box causes
    ''' no save here.
    ''' </summary>
    Private Sub Check80mcw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check80mcw.CheckedChanged
        Try
            If Check80mcw.Checked = True Then
                My.Settings.m80cw = "Y"
                My.Settings.Save()

            ElseIf Check80mcw.Checked = False Then
                My.Settings.m80cw = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores m160cw; Check60mcw_CheckedChanged follows the select-all handlers further down.
    ''' </summary>
    Private Sub Check160mcw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check160mcw.CheckedChanged
        Try
            If Check160mcw.Checked = True Then
                My.Settings.m160cw = "Y"
                My.Settings.Save()

            ElseIf Check160mcw.Checked = False Then
                My.Settings.m160cw = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' First of the Data handlers, storing m6Data; CheckBox3_CheckedChanged drives these eleven
    ''' boxes together.
    ''' </summary>
    Private Sub Check6mData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check6mData.CheckedChanged
        Try
            If Check6mData.Checked = True Then
                My.Settings.m6Data = "Y"
                My.Settings.Save()

            ElseIf Check6mData.Checked = False Then
                My.Settings.m6Data = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores m10Data; like every Data handler except the one for Check40mData, it only assigns and
    ''' saves.
    ''' </summary>
    Private Sub Check10mData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check10mData.CheckedChanged
        Try
            If Check10mData.Checked = True Then
                My.Settings.m10Data = "Y"
                My.Settings.Save()

            ElseIf Check10mData.Checked = False Then
                My.Settings.m10Data = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Check12mData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check12mData.CheckedChanged
        Try
            If Check12mData.Checked = True Then
                My.Settings.m12Data = "Y"
                My.Settings.Save()

            ElseIf Check12mData.Checked = False Then
                My.Settings.m12Data = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Check15mData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check15mData.CheckedChanged
        Try
            If Check15mData.Checked = True Then
                My.Settings.m15Data = "Y"
                My.Settings.Save()

            ElseIf Check15mData.Checked = False Then
                My.Settings.m15Data = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Check17mData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check17mData.CheckedChanged
        Try
            If Check17mData.Checked = True Then
                My.Settings.m17Data = "Y"
                My.Settings.Save()

            ElseIf Check17mData.Checked = False Then
                My.Settings.m17Data = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Check20mData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check20mData.CheckedChanged
        Try
            If Check20mData.Checked = True Then
                My.Settings.m20Data = "Y"
                My.Settings.Save()

            ElseIf Check20mData.Checked = False Then
                My.Settings.m20Data = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores m30Data; Load reads this setting last in the Data block, after m60data.
    ''' </summary>
    Private Sub Check30mData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check30mData.CheckedChanged
        Try
            If Check30mData.Checked = True Then
                My.Settings.m30Data = "Y"
                My.Settings.Save()

            ElseIf Check30mData.Checked = False Then
                My.Settings.m30Data = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same mapping as the other band handlers, with two extra steps per branch. Assigning Checked
    ''' the value it already holds raises no new CheckedChanged, so those assignments leave the box
    ''' as it is. Reload then re-reads every setting from storage; since Save ran just before,
    ''' m40Data comes back as the letter just written, and any other setting changed in memory but
    ''' not saved returns to its stored value.
    ''' </summary>
    Private Sub Check40mData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check40mData.CheckedChanged
        Try
            If Check40mData.Checked = True Then
                My.Settings.m40Data = "Y"
                ' The box is already ticked on this path, so this assignment changes nothing and
                ' raises no event.
                Check40mData.Checked = True
                My.Settings.Save()
                ' Runs after Save, so storage already holds "Y" when the settings are re-read; if
                ' Save throws, Reload is skipped and the Catch runs.
                My.Settings.Reload()
            ElseIf Check40mData.Checked = False Then
                My.Settings.m40Data = "N"
                Check40mData.Checked = False
                My.Settings.Save()
                ' When this runs inside CheckBox3_CheckedChanged or Load, settings are re-read
                ' mid-sequence; boxes changed earlier in that sequence were each saved by their
                ' own handler first.
                My.Settings.Reload()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores m80Data with the plain save-only pattern; it does not reload.
    ''' </summary>
    Private Sub Check80mData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check80mData.CheckedChanged
        Try
            If Check80mData.Checked = True Then
                My.Settings.m80Data = "Y"
                My.Settings.Save()

            ElseIf Check80mData.Checked = False Then
                My.Settings.m80Data = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stores m160Data; the handler for Check60mData comes last in the class and writes m60data.
    ''' </summary>
    Private Sub Check160mData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check160mData.CheckedChanged
        Try
            If Check160mData.Checked = True Then
                My.Settings.m160Data = "Y"
                My.Settings.Save()

            ElseIf Check160mData.Checked = False Then
                My.Settings.m160Data = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Restores every box from the settings. Each setting is tested against "Y" and "N" separately,
    ''' so any other value leaves the box in its starting state. A box that changes here raises its
    ''' CheckedChanged, so Load triggers one Save per changed box, each writing back the letter just
    ''' read.
    ''' </summary>
    Private Sub FormDXWatchfilter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An exception stops the remaining reads, so boxes below the failing line keep their
        ' starting state.
        Try

            ' Example: m6ssb is "Y" and Check6mssb starts unticked; this line ticks it,
            ' Check6mssb_CheckedChanged writes "Y" and saves. If the box already started ticked,
            ' nothing fires.
            If My.Settings.m6ssb = "Y" Then Check6mssb.Checked = True
            If My.Settings.m6ssb = "N" Then Check6mssb.Checked = False
            If My.Settings.m10ssb = "Y" Then Check10mssb.Checked = True
            If My.Settings.m10ssb = "N" Then Check10mssb.Checked = False
            If My.Settings.m12ssb = "Y" Then Check12mssb.Checked = True
            If My.Settings.m12ssb = "N" Then Check12mssb.Checked = False
            If My.Settings.m15ssb = "Y" Then Check15mssb.Checked = True
            If My.Settings.m15ssb = "N" Then Check15mssb.Checked = False
            If My.Settings.m17ssb = "Y" Then Check17mssb.Checked = True
            If My.Settings.m17ssb = "N" Then Check17mssb.Checked = False
            If My.Settings.m20ssb = "Y" Then Check20mssb.Checked = True
            If My.Settings.m20ssb = "N" Then Check20mssb.Checked = False
            If My.Settings.m40ssb = "Y" Then Check40mssb.Checked = True
            If My.Settings.m40ssb = "N" Then Check40mssb.Checked = False
            If My.Settings.m80ssb = "Y" Then Check80mssb.Checked = True
            If My.Settings.m80ssb = "N" Then Check80mssb.Checked = False
            If My.Settings.m160ssb = "Y" Then Check160mssb.Checked = True
            If My.Settings.m160ssb = "N" Then Check160mssb.Checked = False
            ' Check60mssb is read after Check160mssb; order within a group does not matter because
            ' each box maps only to its own setting.
            If My.Settings.m60ssb = "Y" Then Check60mssb.Checked = True
            If My.Settings.m60ssb = "N" Then Check60mssb.Checked = False

            ' The cw block applies the same two tests per box to the eleven cw settings, m30cw
            ' included.
            If My.Settings.m6cw = "Y" Then Check6mcw.Checked = True
            If My.Settings.m6cw = "N" Then Check6mcw.Checked = False
            If My.Settings.m10cw = "Y" Then Check10mcw.Checked = True
            If My.Settings.m10cw = "N" Then Check10mcw.Checked = False
            If My.Settings.m12cw = "Y" Then Check12mcw.Checked = True
            If My.Settings.m12cw = "N" Then Check12mcw.Checked = False
            If My.Settings.m15cw = "Y" Then Check15mcw.Checked = True
            If My.Settings.m15cw = "N" Then Check15mcw.Checked = False
            If My.Settings.m17cw = "Y" Then Check17mcw.Checked = True
            If My.Settings.m17cw = "N" Then Check17mcw.Checked = False
            If My.Settings.m20cw = "Y" Then Check20mcw.Checked = True
            If My.Settings.m20cw = "N" Then Check20mcw.Checked = False
            If My.Settings.m30cw = "Y" Then Check30mcw.Checked = True
            If My.Settings.m30cw = "N" Then Check30mcw.Checked = False
            If My.Settings.m40cw = "Y" Then Check40mcw.Checked = True
            If My.Settings.m40cw = "N" Then Check40mcw.Checked = False
            If My.Settings.m80cw = "Y" Then Check80mcw.Checked = True
            If My.Settings.m80cw = "N" Then Check80mcw.Checked = False
            If My.Settings.m160cw = "Y" Then Check160mcw.Checked = True
            If My.Settings.m160cw = "N" Then Check160mcw.Checked = False
            If My.Settings.m60cw = "Y" Then Check60mcw.Checked = True
            If My.Settings.m60cw = "N" Then Check60mcw.Checked = False

            ' In the Data block, a test that changes Check40mData also makes its handler reload
            ' all settings before the remaining reads.
            If My.Settings.m6Data = "Y" Then Check6mData.Checked = True
            If My.Settings.m6Data = "N" Then Check6mData.Checked = False
            If My.Settings.m10Data = "Y" Then Check10mData.Checked = True
            If My.Settings.m10Data = "N" Then Check10mData.Checked = False
            If My.Settings.m12Data = "Y" Then Check12mData.Checked = True
            If My.Settings.m12Data = "N" Then Check12mData.Checked = False
            If My.Settings.m15Data = "Y" Then Check15mData.Checked = True
            If My.Settings.m15Data = "N" Then Check15mData.Checked = False
            If My.Settings.m17Data = "Y" Then Check17mData.Checked = True
            If My.Settings.m17Data = "N" Then Check17mData.Checked = False
            If My.Settings.m20Data = "Y" Then Check20mData.Checked = True
            If My.Settings.m20Data = "N" Then Check20mData.Checked = False
            If My.Settings.m40Data = "Y" Then Check40mData.Checked = True
            If My.Settings.m40Data = "N" Then Check40mData.Checked = False
            If My.Settings.m80Data = "Y" Then Check80mData.Checked = True
            If My.Settings.m80Data = "N" Then Check80mData.Checked = False
            If My.Settings.m160Data = "Y" Then Check160mData.Checked = True
            If My.Settings.m160Data = "N" Then Check160mData.Checked = False
            ' The setting name m60data uses a lower-case d here and in
            ' Check60mData_CheckedChanged, so both refer to the same setting.
            If My.Settings.m60data = "Y" Then Check60mData.Checked = True
            If My.Settings.m60data = "N" Then Check60mData.Checked = False
            ' m30Data is read last in this block; since each box maps to its own setting, its
            ' place has no effect.
            If My.Settings.m30Data = "Y" Then Check30mData.Checked = True
            If My.Settings.m30Data = "N" Then Check30mData.Checked = False

            ' The select-all boxes are read after every band box, so their saved state has the
            ' last word. A "Y" ticks the box with CheckBox1/2/3_CheckedChanged detached, so the
            ' per-band values just read are kept. An "N"
            ' here never touches the band boxes: the box starts unchecked, and setting False on it
            ' raises no event.
            If My.Settings.DXALLDX1 = "N" Then CheckBox1.Checked = False
            If My.Settings.DXALLDX2 = "N" Then CheckBox2.Checked = False
            If My.Settings.DXALLDX3 = "N" Then CheckBox3.Checked = False

            RemoveHandler CheckBox1.CheckedChanged, AddressOf CheckBox1_CheckedChanged
            RemoveHandler CheckBox2.CheckedChanged, AddressOf CheckBox2_CheckedChanged
            RemoveHandler CheckBox3.CheckedChanged, AddressOf CheckBox3_CheckedChanged
            ' A DXALLDX value other than "Y" or "N" matches neither test here nor above, so the
            ' select-all box keeps its starting state.
            If My.Settings.DXALLDX1 = "Y" Then CheckBox1.Checked = True
            If My.Settings.DXALLDX2 = "Y" Then CheckBox2.Checked = True
            If My.Settings.DXALLDX3 = "Y" Then CheckBox3.Checked = True
            ' These use the same method the Handles clause wires, so after this line each
            ' select-all box again has exactly one subscription and later clicks run its handler
            ' once.
            AddHandler CheckBox1.CheckedChanged, AddressOf CheckBox1_CheckedChanged
            AddHandler CheckBox2.CheckedChanged, AddressOf CheckBox2_CheckedChanged
            AddHandler CheckBox3.CheckedChanged, AddressOf CheckBox3_CheckedChanged


        Catch ex As Exception
            ' Errors raised inside a band handler are caught and shown by that handler, so they do
            ' not stop Load; this Catch handles failures on Load's own lines.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Select-all for the ten ssb boxes. Each box whose state actually changes runs its own handler
    ''' and saves its setting; boxes already in the target state raise nothing. Example: with three
    ''' ssb boxes unticked, ticking CheckBox1 causes three band saves, then one more for DXALLDX1.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Try
            If CheckBox1.Checked = True Then
                Check6mssb.Checked = True
                Check10mssb.Checked = True
                ' CheckBox1 already holds True here, so this assignment raises no event and the
                ' handler does not recurse.
                CheckBox1.Checked = True
                Check12mssb.Checked = True
                Check15mssb.Checked = True
                Check17mssb.Checked = True
                Check20mssb.Checked = True
                Check40mssb.Checked = True
                Check80mssb.Checked = True
                Check60mssb.Checked = True
                Check160mssb.Checked = True
                ' DXALLDX1 records only the select-all box itself. Unticking a single SSB band
                ' later leaves it "Y"; the next load ticks only this box and keeps the band values.
                My.Settings.DXALLDX1 = "Y"
                ' Saved after the band boxes, so every band value is stored before the group flag.
                My.Settings.Save()

            ElseIf CheckBox1.Checked = False Then
                ' Unticking the select-all box clears all ten ssb boxes, so each box that was
                ' ticked stores "N" through its own handler; unticking CheckBox1 always clears
                ' every ssb box.
                Check6mssb.Checked = False
                Check10mssb.Checked = False
                ' Already False here, so no event and no recursion.
                CheckBox1.Checked = False
                Check12mssb.Checked = False
                Check15mssb.Checked = False
                Check17mssb.Checked = False
                Check20mssb.Checked = False
                Check40mssb.Checked = False
                Check80mssb.Checked = False
                Check60mssb.Checked = False
                Check160mssb.Checked = False
                ' Records the unticked select-all box; the band settings were already set to "N"
                ' by their own handlers as each box changed.
                My.Settings.DXALLDX1 = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            ' Band handlers catch their own errors, so a failure reaching here comes from this
            ' handler's own lines, such as the final Save.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Select-all for the eleven cw boxes, Check30mcw included; same flow as
    ''' CheckBox1_CheckedChanged, ending with DXALLDX2.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Try
            If CheckBox2.Checked = True Then
                Check6mcw.Checked = True
                ' Placed among the band assignments, yet it changes nothing, because CheckBox2 is
                ' already True.
                CheckBox2.Checked = True
                Check10mcw.Checked = True
                Check12mcw.Checked = True
                Check15mcw.Checked = True
                Check17mcw.Checked = True
                Check20mcw.Checked = True
                Check30mcw.Checked = True
                Check40mcw.Checked = True
                Check80mcw.Checked = True
                Check60mcw.Checked = True
                Check160mcw.Checked = True
                ' Like DXALLDX1, this flag tracks only CheckBox2; unticking one cw box later does
                ' not reset it.
                My.Settings.DXALLDX2 = "Y"
                My.Settings.Save()

            ElseIf CheckBox2.Checked = False Then
                ' Clears all eleven cw boxes; each one that was ticked stores "N" through its own
                ' handler before DXALLDX2 is written.
                Check6mcw.Checked = False
                Check10mcw.Checked = False
                Check12mcw.Checked = False
                CheckBox2.Checked = False
                Check15mcw.Checked = False
                Check17mcw.Checked = False
                Check20mcw.Checked = False
                Check30mcw.Checked = False
                Check40mcw.Checked = False
                Check60mcw.Checked = False
                Check80mcw.Checked = False
                Check160mcw.Checked = False
                My.Settings.DXALLDX2 = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Select-all for the eleven Data boxes. Unlike the other two groups, one box here,
    ''' Check40mData, reloads all settings from its handler while this sequence is still running.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Try
            If CheckBox3.Checked = True Then
                Check6mData.Checked = True
                ' CheckBox3 is already in this state, so there is no recursive call.
                CheckBox3.Checked = True
                Check10mData.Checked = True
                Check12mData.Checked = True
                Check15mData.Checked = True
                Check17mData.Checked = True
                Check20mData.Checked = True
                Check30mData.Checked = True
                ' If this changes the box, Check40mData_CheckedChanged saves then reloads; the
                ' Data boxes set before it have already saved their values, so the reload returns
                ' them unchanged.
                Check40mData.Checked = True
                Check80mData.Checked = True
                Check60mData.Checked = True
                Check160mData.Checked = True
                ' Written after all Data boxes and after any reload triggered above, so DXALLDX3
                ' is saved last.
                My.Settings.DXALLDX3 = "Y"
                My.Settings.Save()

            ElseIf CheckBox3.Checked = False Then
                ' Unticking clears all eleven Data boxes; Check40mData again saves and reloads if
                ' it was ticked.
                Check6mData.Checked = False
                Check10mData.Checked = False
                Check12mData.Checked = False
                CheckBox3.Checked = False
                Check15mData.Checked = False
                Check17mData.Checked = False
                Check20mData.Checked = False
                Check30mData.Checked = False
                Check40mData.Checked = False
                Check60mData.Checked = False
                Check80mData.Checked = False
                Check160mData.Checked = False
                ' A stored "N" means Load leaves CheckBox3 unticked and reads each Data box from
                ' its own setting.
                My.Settings.DXALLDX3 = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stores m60ssb. CheckBox1 and the ssb block in Load also drive this box, so it runs from
    ''' those paths as well as user clicks.
    ''' </summary>
    Private Sub Check60mssb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check60mssb.CheckedChanged
        Try
            If Check60mssb.Checked = True Then
                My.Settings.m60ssb = "Y"
                My.Settings.Save()

            ElseIf Check60mssb.Checked = False Then
                My.Settings.m60ssb = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stores m60cw; reached from CheckBox2 and the cw block in Load as well as user clicks.
    ''' </summary>
    Private Sub Check60mcw_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check60mcw.CheckedChanged
        Try
            If Check60mcw.Checked = True Then
                My.Settings.m60cw = "Y"
                My.Settings.Save()

            ElseIf Check60mcw.Checked = False Then
                My.Settings.m60cw = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stores m60data with a lower-case d, the same name Load tests for Check60mData.
    ''' </summary>
    Private Sub Check60mData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check60mData.CheckedChanged
        Try
            If Check60mData.Checked = True Then
                My.Settings.m60data = "Y"
                My.Settings.Save()

            ElseIf Check60mData.Checked = False Then
                My.Settings.m60data = "N"
                My.Settings.Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
