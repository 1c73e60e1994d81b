Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports OBVOLIN

''' <summary>The rules, branches and error paths that the jobs rest on.</summary>
Public Class RuleTests

    ''' <summary>
    ''' Each row gives a box, its slider and alarm label (Nothing when the box has neither), the
    ''' main tab to show, and the inclusive range the box accepts.
    ''' </summary>
    <Theory>
    <InlineData("Roll_Cmd", "slide_Roll_Cmd", "alarm01", 6, 30, 100)>
    <InlineData("Roll_P", "slide_Roll_P", "alarm02", 6, 30, 100)>
    <InlineData("Roll_I", "slide_Roll_I", "alarm03", 6, 30, 100)>
    <InlineData("Roll_D", "slide_Roll_D", "alarm04", 6, 0, 100)>
    <InlineData("Roll_EXP_Level", "slide_Roll_EXP_Level", "alarm05", 6, 0, 5)>
    <InlineData("Ele_Cmd", "slide_Ele_Cmd", "alarm06", 7, 30, 100)>
    <InlineData("Ele_P", "slide_Ele_P", "alarm07", 7, 30, 100)>
    <InlineData("Ele_I", "slide_Ele_I", "alarm08", 7, 30, 100)>
    <InlineData("Ele_D", "slide_Ele_D", "alarm09", 7, 0, 100)>
    <InlineData("P1_t02", "slide32", "alarm10", 7, 0, 5)>
    <InlineData("Yaw_Cmd", "slide_Yaw_Cmd", "alarm11", 8, 30, 100)>
    <InlineData("Yaw_P", "slide_Yaw_P", "alarm12", 8, 30, 100)>
    <InlineData("Yaw_I", "slide_Yaw_I", "alarm13", 8, 30, 100)>
    <InlineData("Yaw_D", "slide_Yaw_D", "alarm14", 8, 0, 100)>
    <InlineData("Yaw_Comp", "slide_Yaw_Comp", "alarm15", 8, 0, 100)>
    <InlineData("RPM_Gain", "slide_RPM_Gain", "alarm23", 8, 0, 100)>
    <InlineData("Hiller", "slide_Hiller", "alarm16", 9, 30, 80)>
    <InlineData("Bell", "slide_Bell", "alarm17", 9, 30, 80)>
    <InlineData("Rud_ACC", "slide_Rud_ACC", "alarm18", 9, 0, 100)>
    <InlineData("Back", "slide_Back", "alarm19", 9, 10, 100)>
    <InlineData("Roll_Ele_Comp", "slide_Roll_Ele_Comp", "alarm20", 9, 20, 100)>
    <InlineData("Piro_Opt", "slide_Piro_Opt", "alarm21", 9, 20, 100)>
    <InlineData("Bell_Delay", "slide_Bell_Delay", "alarm22", 9, 0, 100)>
    <InlineData("Piro_Flag", Nothing, Nothing, 9, 0, 1)>
    <InlineData("Bell_Delay_Flag", Nothing, Nothing, 9, 0, 1)>
    Public Sub Each_box_accepts_its_range_and_flags_the_rest(box As String, slider As String, alarm As String, tab As Integer, min As Integer, max As Integer)
        WithForm(
            Sub(f)
                f.show_adv_setting_only()
                f.Main_Group.Tabs(tab).Selected = True
                ' Hiller and Bell start at 60, so any in-range value typed into either one keeps
                ' their sum between 79 and 151, and the pair check never disables Pro_value here.
                ' For example, 60 plus 30 is 90 and 60 plus 80 is 140.
                f.Hiller.Text = "60"
                f.Bell.Text = "60"
                Dim t = Field(Of TextBox)(f, box)
                ' Field reads the control through reflection, so a box or slider on a tab that is
                ' not shown can still be reached.
                Dim s = If(slider Is Nothing, Nothing, Field(Of Infragistics.Win.UltraWinEditors.UltraTrackBar)(f, slider))
                Dim last As Integer = If(s Is Nothing, 0, s.Value)
                ' Min minus 1 comes first, so the slider still holds its starting value when it is
                ' first compared. Max comes last, so the box ends on a valid value before "x" is
                ' typed. 40000 is above every row's max.
                For Each v In {min - 1, min, max + 1, 40000, max}
                    t.Text = v.ToString()
                    ' For Roll_Cmd (30 to 100), the values 29, 30, 101, 40000 and 100 give false,
                    ' true, false, false and true.
                    Dim good As Boolean = v >= min And v <= max
                    Assert.Equal(If(good, "", "Over Range."), f.ErrorProvider1.GetError(t))
                    Assert.Equal(good, f.Pro_value.Enabled)
                    ' An alarm label is shown exactly when the value is rejected.
                    If alarm IsNot Nothing Then Assert.Equal(Not good, Field(Of Label)(f, alarm).Visible)
                    ' A value outside the slider's range leaves it where it was.
                    If good Then last = v
                    ' Tracing Roll_Cmd: the slider becomes 30, stays at 30 for 101 and 40000, and
                    ' ends at 100.
                    If s IsNot Nothing Then Assert.Equal(last, s.Value)
                Next
                ' Text that is not a number gets its own error message, different from the range
                ' error, and still disables Pro_value.
                t.Text = "x"
                Assert.Equal("Not a numeric value.", f.ErrorProvider1.GetError(t))
                Assert.False(f.Pro_value.Enabled)
            End Sub)
    End Sub

    ''' <summary>
    ''' The rows put each sum on the edges of the range: 79 and 151 pass, while 78 and 152 are
    ''' flagged. So the accepted range is 79 to 151 inclusive, whatever the message text says.
    ''' </summary>
    <Theory>
    <InlineData(40, 39, False)>
    <InlineData(40, 38, True)>
    <InlineData(80, 71, False)>
    <InlineData(80, 72, True)>
    Public Sub A_hiller_and_bell_sum_outside_79_to_151_is_flagged(hiller As Integer, bell As Integer, flagged As Boolean)
        WithForm(
            Sub(f)
                f.Hiller.Text = hiller.ToString()
                f.Bell.Text = bell.ToString()
                ' Only the Bell box carries the pair error; with no error its text is empty.
                Assert.Equal(If(flagged, "79< She+Bell <151", ""), f.ErrorProvider1.GetError(f.Bell))
                Assert.Equal(Not flagged, f.Pro_value.Enabled)
            End Sub)
    End Sub

    <Theory>
    <InlineData(2, "_700_User", 3)>
    <InlineData(5, "_500_User", 7)>
    <InlineData(14, "_250_User", 15)>
    <InlineData(16, Nothing, 0)>
    Public Sub An_opened_file_type_code_picks_the_user_profile_of_its_size(code As Integer, user As String, userType As Integer)
        Dim dir As String = TempFolder()
        Dim file As String = Path.Combine(dir, "mine.txt")
        ' Writes 23 filler lines and then the type code as the 24th line, the shortest file the
        ' Open path accepts.
        IO.File.WriteAllLines(file, Enumerable.Repeat("1;", 23).Concat({code & ";"}))
        WithForm(
            Sub(f)
                ' ChooseFile types the path into the open dialog and also asserts that a dialog
                ' appeared.
                ChooseFile(Sub() f.ToolStrip_Open.PerformClick(), file)
                ' Code 2 selects user type 3, 5 selects 7, and 14 selects 15. Code 16 matches no
                ' size, leaves the type at 0 and keeps tab 6 hidden.
                Assert.Equal(userType, f.User_Heli_Type)
                Assert.Equal(user IsNot Nothing, f.Main_Group.Tabs(6).Visible)
                If user IsNot Nothing Then Assert.True(Field(Of Button)(f, user).Enabled)
            End Sub)
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub A_setting_file_shorter_than_24_lines_changes_nothing()
        Dim dir As String = TempFolder()
        Dim file As String = Path.Combine(dir, "short.txt")
        ' Only 23 lines, one short of the required 24, so opening the file must report a message
        ' and load nothing.
        IO.File.WriteAllLines(file, Enumerable.Repeat("50;", 23))
        WithForm(
            Sub(f)
                Assert.NotNull(MessageOf(Sub() ChooseFile(Sub() f.ToolStrip_Open.PerformClick(), file)))
                ' Roll_Cmd staying empty shows that no field was filled from the short file.
                Assert.Equal("", f.Roll_Cmd.Text)
                Assert.False(f.Main_Group.Tabs(6).Visible)
            End Sub)
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub A_missing_preset_file_is_reported()
        Dim dir As String = TempFolder()
        ' The current folder is saved because the preset is looked for in it; pointing it at an
        ' empty folder makes 700_Pro.txt missing.
        Dim here As String = Environment.CurrentDirectory
        Try
            Environment.CurrentDirectory = dir
            WithForm(
                Sub(f)
                    f.Main_Group.Tabs(5).Selected = True
                    Assert.Contains("700_Pro.txt", MessageOf(Sub() f._700_Pro.PerformClick()))
                    Assert.Equal("", f.Roll_Cmd.Text)
                End Sub)
        Finally
            ' The current folder is restored first, so later tests see the usual folder and this
            ' folder is no longer the current one when it is deleted.
            Environment.CurrentDirectory = here
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub A_bad_field_stops_collecting_there()
        WithForm(
            Sub(f)
                f.Main_Group.Tabs(5).Selected = True
                ' Loading a preset fills every field, so the only bad value is the one typed next.
                f._450_Pro.PerformClick()
                f.Roll_Cmd.Text = "x"
                Assert.Equal("Please, Check All Data.", MessageOf(Sub() f.Collect_User_Data()))
                ' The field collected before the bad box is stored, while index7 stays 0.
                ' Collection stops at the first bad field rather than skipping it.
                Assert.Equal(CByte(f.Roll_EXP_Level.Text), f._Data_Str.Setting.index0)
                Assert.Equal(0, f._Data_Str.Setting.index7)
            End Sub)
    End Sub

    <Theory>
    <InlineData(False, 25.0F)>
    <InlineData(True, 1025.0F)>
    Public Sub The_rpm_gain_is_stored_plus_1000_when_the_rpm_switch_is_off(switchedOff As Boolean, stored As Single)
        WithForm(
            Sub(f)
                f.Main_Group.Tabs(5).Selected = True
                f._450_Pro.PerformClick()
                f.RPM_Gain.Text = "25"
                ' With the switch off the gain is stored as 25 plus 1000, which is 1025; with it
                ' on it is stored as 25.
                f.RPM_off_flg = switchedOff
                Assert.Null(MessageOf(Sub() f.Collect_User_Data()))
                Assert.Equal(stored, f._Data_Str.RPM_Gain)
                ' Loading the _450_Pro preset sets heli type 8.
                Assert.Equal(8, f._Data_Str.Heli_Type)
            End Sub)
    End Sub

    <Fact>
    Public Sub A_recall_answered_no_changes_nothing()
        WithForm(
            Sub(f)
                ' A non-Nothing result shows the confirm dialog did open; answering No must leave
                ' the fields and recall_dataSep untouched.
                Assert.NotNull(Confirm(Sub() f.recall.PerformClick(), False))
                Assert.Equal("", f.Roll_Cmd.Text)
                Assert.Null(f.recall_dataSep)
            End Sub)
    End Sub

    <Fact>
    Public Sub Combobox2_keeps_in_step_with_the_folder_and_never_lists_rev_or_log()
        Dim dir As String = TempFolder()
        ' Only the two plain .txt names should be listed. rev.txt and log.txt are excluded, and
        ' c.dat is not a .txt file.
        For Each name In {"a.txt", "b.txt", "rev.txt", "log.txt", "c.dat"}
            IO.File.WriteAllText(Path.Combine(dir, name), "")
        Next
        WithForm(
            Sub(f)
                ' The private folder field is pointed at the temp folder so the list is built from
                ' these files alone.
                GetType(Form2).GetField("setting_folder", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, dir)
                Dim listed = Function()
                                 ' OnMouseClick is protected, so it is invoked through reflection
                                 ' to make the box rebuild its list as a real click would.
                                 Raise(f.ComboBox2, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                                 ' Ordinal order puts the upper-case "Default" entries before the
                                 ' lower-case file names, which gives a fixed array to compare.
                                 Return f.ComboBox2.Items.Cast(Of String)().OrderBy(Function(n) n, StringComparer.Ordinal).ToArray()
                             End Function
                Assert.Equal({"Default 1", "Default 2", "a", "b"}, listed())
                IO.File.Delete(Path.Combine(dir, "a.txt"))
                ' Deleting a file and clicking again must drop its entry, so the list is rebuilt
                ' on each click rather than added to.
                Assert.Equal({"Default 1", "Default 2", "b"}, listed())
                For Each file In Directory.GetFiles(dir)
                    IO.File.Delete(file)
                Next
                ' With the folder empty, only the two default entries remain.
                Assert.Equal({"Default 1", "Default 2"}, listed())
            End Sub)
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub Combobox1_first_entry_opens_no_dialog()
        WithForm(
            Sub(f)
                ' Entry 1 is chosen first, with Yes answered, so that moving back to entry 0 is a
                ' real change of selection.
                Confirm(Sub() f.ComboBox1.SelectedIndex = 1, True)
                ' Confirm returns Nothing when no dialog opened within the action.
                Assert.Null(Confirm(Sub() f.ComboBox1.SelectedIndex = 0, True))
                Assert.Equal(0, f.ComboBox1.SelectedIndex)
                ' msgbox_num still shows 1, the count set by the earlier selection; choosing entry
                ' 0 does not change it.
                Assert.Equal(1, f.msgbox_num)
            End Sub)
    End Sub

    ''' <summary>
    ''' Each row selects a main tab, clicks Continue a number of times, then clicks Back once. For
    ''' example, main tab 3 with two Continue clicks goes back to tab 1 of Tail_Gyro_Group and stays
    ''' on main tab 3.
    ''' </summary>
    <Theory>
    <InlineData(1, 0, 0, "Line_Tab_Group", 0)>
    <InlineData(3, 0, 2, "NO_Balance_Sys_Group", 5)>
    <InlineData(4, 0, 3, "Tail_Gyro_Group", 7)>
    <InlineData(3, 2, 3, "Tail_Gyro_Group", 1)>
    Public Sub Back_steps_back_within_and_across_sections(mainTab As Integer, nexts As Integer, expectedMain As Integer, group As String, expected As Integer)
        WithForm(
            Sub(f)
                f.Main_Group.Tabs(mainTab).Selected = True
                For i As Integer = 1 To nexts
                    f.Conti_Btn.PerformClick()
                Next
                f.Back_Btn.PerformClick()
                Assert.Equal(expectedMain, f.Main_Group.ActiveTab.Index)
                Assert.Equal(expected, Field(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)(f, group).ActiveTab.Index)
            End Sub)
    End Sub

    <Theory>
    <InlineData("Mechanical_Group", 2, "NO_Balance_Sys_Group", 1)>
    <InlineData("Ele_Group", 2, "NO_Balance_Sys_Group", 2)>
    <InlineData("Tail_Gyro_Group", 3, Nothing, 0)>
    <InlineData("Tail_Servo_Group", 3, "Tail_Gyro_Group", 5)>
    <InlineData("Set_Speed_Group", 4, Nothing, 0)>
    Public Sub A_header_click_on_each_guarded_group_is_undone(group As String, mainTab As Integer, parent As String, parentTab As Integer)
        WithForm(
            Sub(f)
                ' The route to the group is set while clicks are stopped, so those selections are
                ' not undone. Clicks are then allowed again, so the next selection goes through
                ' the guarded path.
                f.Stop_Mouse_Click = True
                f.Main_Group.Tabs(mainTab).Selected = True
                If parent IsNot Nothing Then Field(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)(f, parent).Tabs(parentTab).Selected = True
                f.Stop_Mouse_Click = False
                Dim g = Field(Of Infragistics.Win.UltraWinTabControl.UltraTabControl)(f, group)
                CType(g, TabControl).SelectedIndex = 1
                ' Both the active tab and the selected index must show the first tab again.
                Assert.Equal(0, g.ActiveTab.Index)
                Assert.Equal(0, CType(g, TabControl).SelectedIndex)
            End Sub)
    End Sub

    <Fact>
    Public Sub Unscaled_conversions_pass_values_through_and_unknown_types_change_no_status()
        WithForm(
            Sub(f)
                ' With scaling off, both conversions return 42 unchanged, whatever the two range
                ' arguments are.
                Assert.Equal("42", f.data_to_percent(False, 200, 100, 42))
                Assert.Equal(42, f.Percent_to_data(False, 200, 100, 42))
                f._Data_Str.Heli_Type = 3
                f.Select_Heli_Type()
                Assert.Equal("TREX-700 User", f.ToolStrip_Type.Text)
                f._Data_Str.Heli_Type = 16
                ' Type 16 is unknown, so the status text keeps the value set for type 3.
                f.Select_Heli_Type()
                Assert.Equal("TREX-700 User", f.ToolStrip_Type.Text)
            End Sub)
    End Sub

End Class
