''' <summary>
''' Drives Form1 and Form2 end to end through My.Settings and the default Form1 instance, asserting
''' on saved settings, form properties and dialog contents. Each test writes the settings it relies
''' on, shows Form1, then works the controls directly. Modal dialogs are answered by Answer, which
''' must be armed before the call that opens them, since that call blocks until the dialog closes;
''' Hidden reads non-public members by reflection.
''' </summary>
Public Class JobTests

    Private ReadOnly Settings As J_Tokei.My.MySettings = J_Tokei.My.MySettings.Default
    Private ReadOnly Main As Form1

    ' Each test gets a new default instance of Form1, the one the program and Form2 use.
    Public Sub New()
        ' Clearing the default instance makes the read on the next line build a fresh Form1.
        J_Tokei.My.MyProject.Forms.Form1 = Nothing
        Main = J_Tokei.My.MyProject.Forms.Form1
    End Sub

    ' Reads a member that Windows Forms keeps to itself.
    Private Shared Function Hidden(target As Object, name As String, Optional type As Type = Nothing) As Object
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        ' The lookup tries a field first and falls back to a property; passing a base type such as
        ' Form still reaches Form1's override, because reflection invokes properties virtually.
        type = If(type, target.GetType())
        Return If(CObj(type.GetField(name, flags)?.GetValue(target)), type.GetProperty(name, flags).GetValue(target))
    End Function

    ' Answers the next modal form whose class is called formClass, from a timer of the test's own.
    Private Shared Sub Answer(formClass As String, reply As Action(Of Form))
        ' The modal dialog's message loop keeps dispatching this timer's Tick, so the reply runs
        ' while the opening call is still blocked.
        Dim poll As New Timer With {.Interval = 50}
        AddHandler poll.Tick, Sub()
                                  Dim open = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.GetType().Name = formClass)
                                  If open IsNot Nothing Then poll.Dispose() : reply(open)
                              End Sub
        poll.Start()
    End Sub

    <Fact>
    Public Sub StartAppliesTheSavedSettingsAndShowsTheTime()
        Settings.透明度 = 0.8 : Settings.AppColor = Color.Teal : Settings.Click_Through = True
        Main.Show()
        Assert.Equal(0.8, Main.Opacity, 2)
        Assert.Equal(Color.Teal, Main.BackColor)
        Assert.Equal(Color.Teal, Main.MonthCalendar1.ColorTable.HeaderGradientBegin)
        Assert.Equal(Color.Teal, Main.MonthCalendar1.ColorTable.HeaderActiveGradientBegin)
        Assert.True(Main.Timer2.Enabled)
        Assert.True(Main.TopMost)
        Dim shown = DateTime.ParseExact(Main.Lbl_Time.Text, "HH:mm:ss", Nothing)
        ' ParseExact with a time-only format fills in today's date, so the difference is the
        ' label's age in seconds.
        Assert.InRange((DateTime.Now - shown).TotalSeconds, 0, 2)
    End Sub

    <Fact>
    Public Sub MenuOpensSettingsLeftOfForm1WithTheSavedValues()
        Settings.透明度 = 0.7 : Settings.透明度C = 0.3 : Settings.Click_Through = True
        Main.Show()
        ' Form1 sits at the screen's right edge, so the dialog is expected to its left: a 300-wide
        ' Form1 at x 1620 and a 400-wide dialog put the dialog at (1215, 100).
        Main.Location = New Point(Screen.GetBounds(Main).Width - Main.Width, 100)
        Dim seen As Form2 = Nothing, running = True, tracks = "", labels = "", bounds As Rectangle
        Answer("Form2", Sub(f)
                            seen = CType(f, Form2) : running = Main.Timer2.Enabled : bounds = f.Bounds
                            tracks = seen.Trb_Nomal.Value & "," & seen.Trb_ClickT.Value
                            labels = seen.Lbl_Nomal.Text & "," & seen.Lbl_ClickT.Text
                            f.Close()
                        End Sub)
        ' PerformClick returns only after the dialog closes, so the asserts below see what the
        ' reply captured while it was open.
        Main.Mnu_Setting.PerformClick()
        Assert.NotNull(seen)
        Assert.False(running)
        Assert.Equal(New Point(Main.Left - 5 - bounds.Width, 100), bounds.Location)
        ' Track values are tenths of the opacity: 0.7 gives 7 and 0.3 gives 3.
        Assert.Equal("7,3", tracks)
        Assert.Equal("70%,30%", labels)
        Assert.True(Main.Timer2.Enabled)
    End Sub

    <Fact>
    Public Sub TracksSetTheOpacitiesAndClosingRestoresTheNormalOne()
        Settings.透明度 = 1 : Settings.透明度C = 0.5
        Main.Show()
        Dim dialog As New Form2
        dialog.Show()
        dialog.Trb_Nomal.Value = 4
        Assert.Equal(0.4, Settings.透明度, 2)
        Assert.Equal("40%", dialog.Lbl_Nomal.Text)
        ' Form1's opacity follows whichever track moved last: 0.4 after Trb_Nomal, 0.2 after
        ' Trb_ClickT, and 0.4 again once the dialog closes.
        Assert.Equal(0.4, Main.Opacity, 2)
        dialog.Trb_ClickT.Value = 2
        Assert.Equal(0.2, Settings.透明度C, 2)
        Assert.Equal("20%", dialog.Lbl_ClickT.Text)
        Assert.Equal(0.2, Main.Opacity, 2)
        dialog.Close()
        Assert.Equal(0.4, Main.Opacity, 2)
    End Sub

    <Fact>
    Public Sub ClickThroughModeLetsMouseInputPassAtItsOpacity()
        Settings.透明度 = 0.9 : Settings.透明度C = 0.3 : Settings.Click_Through = False
        Main.Show()
        Dim dialog As New Form2
        dialog.Show()
        dialog.Chk_ClickThrough.Checked = True
        Assert.True(Settings.Click_Through)
        dialog.Close()
        Assert.True(Main.Timer2.Enabled)
        Dim until = DateTime.Now.AddSeconds(2)
        ' Messages are pumped for up to two seconds so Timer2 can tick; the loop stops early once
        ' the opacity drops from 0.9 towards the click-through value of 0.3.
        While Main.Opacity > 0.5 AndAlso DateTime.Now < until
            Application.DoEvents()
        End While
        Assert.Equal(0.3, Main.Opacity, 2)
        Dim style = CType(Hidden(Main, "CreateParams", GetType(Form)), CreateParams).ExStyle
        ' &H80020 is &H80000 Or &H20, the bits Form1's CreateParams adds, so the mask checks that
        ' both are set.
        Assert.Equal(&H80020, style And &H80020)

        dialog = New Form2
        dialog.Show()
        dialog.Chk_ClickThrough.Checked = False
        dialog.Close()
        Assert.False(Settings.Click_Through)
        Assert.False(Main.Timer2.Enabled)
    End Sub

    <Fact>
    Public Sub ChosenColourBecomesTheAppColour()
        Settings.AppColor = Color.White
        Main.Show()
        Dim dialog As New Form2
        dialog.Show()
        Answer("DialogForm", Sub(f)
                                 ' The dialog's owner field is read as the ColorDialog; setting
                                 ' its colour and an OK result makes the pick count as accepted.
                                 CType(Hidden(f, "owner"), ColorDialog).Color = Color.Teal
                                 f.DialogResult = DialogResult.OK
                             End Sub)
        ' OnClick is called by reflection because it is protected; Answer was armed first because
        ' the click opens the colour dialog modally.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dialog.PictureBox1, {EventArgs.Empty})
        Assert.Equal(Color.Teal, Settings.AppColor)
        Assert.Equal(Color.Teal, dialog.PictureBox1.BackColor)
        Assert.Equal(Color.Teal, Main.BackColor)
        Assert.Equal(Color.Teal, Main.MonthCalendar1.ColorTable.HeaderGradientBegin)
        Assert.Equal(Color.Teal, Main.MonthCalendar1.ColorTable.HeaderActiveGradientBegin)
        dialog.Close()
    End Sub

    <Fact>
    Public Sub StartupBoxRegistersAndRemovesTheShortcut()
        Dim said As String = Nothing
        Dim hear = Sub() Answer("MessageBoxForm", Sub(box)
                                                      said = CStr(Hidden(box, "msgbox_text"))
                                                      box.Close()
                                                  End Sub)
        Environment.CurrentDirectory = Path.GetTempPath()
        Main.Show()
        Dim dialog As New Form2
        dialog.Show()
        hear()
        dialog.Chk_StartUp.Checked = True
        Assert.Equal("スタートアップに登録しました。" & vbLf & vbLf & "\J_Tokei.lnk", said)
        Assert.Equal(Path.Combine(Application.StartupPath, "J_Tokei.exe"), File.ReadAllText("/J_Tokei.lnk"))
        Using again As New Form2
            again.Show()
            Assert.True(again.Chk_StartUp.Checked)
        End Using
        ' Answer is armed again before each box, because each Answer replies to one form only.
        hear()
        dialog.Chk_StartUp.Checked = False
        Assert.Equal("スタートアップから削除しました。", said)
        Assert.False(File.Exists("/J_Tokei.lnk"))
        dialog.Close()
    End Sub

    <Fact>
    Public Sub BoardJsonDeserializesIntoItsRows()
        Dim list = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Board.JSONList)(
            "{""Rows"":[{""Date"":""2026/12/01"",""name"":""A""},{""Date"":""2026/12/02"",""name"":""B""}]}")
        ' Rows keep their JSON order, and Date and name fill the matching properties of each row.
        Assert.Equal({"2026/12/01 A", "2026/12/02 B"}, list.Rows.Select(Function(r) r.Date & " " & r.name))
    End Sub

End Class
