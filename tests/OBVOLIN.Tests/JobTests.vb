Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports OBVOLIN

''' <summary>One test for each job of the program, through Form2 as the program shows it.</summary>
Public Class JobTests

    ''' <summary>
    ''' Path.Combine joins with the host's separator. On a Unix host, where the update test below
    ''' runs, "C:" is not a root, so this is the relative folder C:/My_setting/3GX/ALIGN_sys under
    ''' the working directory.
    ''' </summary>
    Private Shared ReadOnly Presets As String = Path.Combine("C:", "My_setting", "3GX", "ALIGN_sys")

    ''' <summary>The values of a preset file, one a line, before the ';'.</summary>
    Private Shared Function PresetValues(ByVal name As String) As String()
        ' Keeps the text before the first ';' of each line: "25;" gives "25", a line with no ';'
        ' stays whole, and an empty line gives an empty string. Lines keep their file order, so
        ' index 4 is the fifth line.
        Return File.ReadAllLines(Path.Combine(Presets, name)).Select(Function(l) l.Split(";"c)(0)).ToArray()
    End Function

    <Fact>
    Public Sub Start_opens_Form2_on_the_first_tab()
        OnWindowThread(
            Sub()
                Dim app As New Global.OBVOLIN.My.MyApplication()
                Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
                ' OnCreateMainForm is the application framework's protected hook that sets
                ' MainForm. Calling it by reflection and then reading MainForm yields the start-up
                ' form without Run starting a message loop.
                GetType(Global.OBVOLIN.My.MyApplication).GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
                Dim f = Assert.IsType(Of Form2)(GetType(Global.OBVOLIN.My.MyApplication).GetProperty("MainForm", flags).GetValue(app))
                f.Show()
                ' The first screen is main tab 0, with Back disabled, Next shown, and Apply and
                ' Read hidden. The first video plays, which the stub reports through Playing only
                ' once play() has been called.
                Assert.Equal(0, f.Main_Group.ActiveTab.Index)
                Assert.False(f.Back_Btn.Enabled)
                Assert.True(f.Conti_Btn.Visible)
                Assert.False(f.Apply.Visible)
                Assert.False(f.Read_Btn.Visible)
                Assert.True(f.MediaPlayer0.Playing)
                f.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub Next_walks_into_line_and_no_balance_and_back_crosses_back()
        WithForm(
            Sub(f)
                ' From main tab 0, one Next click goes to main tab 1 at line tab 0. Four more step
                ' through line tabs 1 to 4, and a fifth leaves for main tab 2 at its first tab.
                f.Conti_Btn.PerformClick()
                Assert.Equal(1, f.Main_Group.ActiveTab.Index)
                Assert.Equal(0, f.Line_Tab_Group.ActiveTab.Index)
                For i As Integer = 1 To 4
                    f.Conti_Btn.PerformClick()
                    Assert.Equal(i, f.Line_Tab_Group.ActiveTab.Index)
                Next
                f.Conti_Btn.PerformClick()
                Assert.Equal(2, f.Main_Group.ActiveTab.Index)
                Assert.Equal(0, f.NO_Balance_Sys_Group.ActiveTab.Index)
                ' Back from the first tab of main tab 2 returns to line tab 4, the last step, not
                ' the first.
                f.Back_Btn.PerformClick()
                Assert.Equal(1, f.Main_Group.ActiveTab.Index)
                Assert.Equal(4, f.Line_Tab_Group.ActiveTab.Index)
            End Sub)
    End Sub

    <Fact>
    Public Sub Header_click_on_a_guarded_tab_is_undone_and_a_line_tab_records_its_step()
        WithForm(
            Sub(f)
                ' Selected = True goes through the stub's SelectTab, which changes the shown page
                ' under ShowPages, so it is not taken for a header click.
                f.Main_Group.Tabs(2).Selected = True
                ' Setting SelectedIndex on the base TabControl is how the stub sees a header
                ' click: OnSelectedIndexChanged finds the tab owning the new page and calls
                ' SelectTab, which raises the tab events. The index counts only shown pages, so it
                ' equals Index only while no earlier tab is hidden.
                CType(f.NO_Balance_Sys_Group, TabControl).SelectedIndex = 3
                ' Form2 is expected to put the control back on tab 0, both as ActiveTab and as the
                ' page shown.
                Assert.Equal(0, f.NO_Balance_Sys_Group.ActiveTab.Index)
                Assert.Equal(0, CType(f.NO_Balance_Sys_Group, TabControl).SelectedIndex)

                f.Main_Group.Tabs(1).Selected = True
                CType(f.Line_Tab_Group, TabControl).SelectedIndex = 2
                Assert.Equal(2, f.Line_Tab_Group.ActiveTab.Index)
                ' Line_step is expected to be one above the line tab's Index: tab 2 gives 3.
                Assert.Equal(3, f.Line_step)
            End Sub)
    End Sub

    <Fact>
    Public Sub Buttons_and_videos_follow_the_main_tab()
        WithForm(
            Sub(f)
                f.Main_Group.Tabs(5).Selected = True
                ' And and Or on Booleans evaluate both sides, so each assertion covers several
                ' controls at once, but a failure does not say which one.
                Assert.True(f.Apply.Visible And f.Read_Btn.Visible)
                Assert.False(f.Conti_Btn.Visible Or f.Back_Btn.Visible Or f.Update_Btn.Visible)
                ' Main tab 5 plays videos 1 and 4 and stops video 0.
                Assert.True(f.MediaPlayer1.Playing And f.MediaPlayer4.Playing)
                Assert.False(f.MediaPlayer0.Playing)

                ' Moving from tab 5 to tab 12 swaps Apply and Read for Update and stops video 1.
                f.Main_Group.Tabs(12).Selected = True
                Assert.True(f.Update_Btn.Visible)
                Assert.False(f.Apply.Visible Or f.Read_Btn.Visible)
                Assert.False(f.MediaPlayer1.Playing)
            End Sub)
    End Sub

    <Fact>
    Public Sub Typed_values_are_checked()
        WithForm(
            Sub(f)
                ' show_adv_setting_only is called before tab 6 is selected. In the stub, selecting
                ' a hidden tab changes ActiveTab but not the page shown, since SelectTab sets
                ' SelectedTab only for a visible tab.
                f.show_adv_setting_only()
                f.Main_Group.Tabs(6).Selected = True
                ' 101 is rejected while 55 below is accepted. The rejection shows alarm01, sets
                ' the ErrorProvider text, turns the box red and disables Pro_value.
                f.Roll_Cmd.Text = "101"
                Assert.True(f.alarm01.Visible)
                Assert.Equal("Over Range.", f.ErrorProvider1.GetError(f.Roll_Cmd))
                Assert.False(f.Pro_value.Enabled)
                Assert.Equal(Color.Red, f.Roll_Cmd.ForeColor)
                ' A good value in another box leaves Pro_value blocked while Roll_Cmd is flagged.
                f.Roll_P.Text = "50"
                Assert.False(f.Pro_value.Enabled)
                f.Rud_ACC.Text = "50"
                Assert.False(f.Pro_value.Enabled)

                ' A value in range clears the alarm and the error text, re-enables Pro_value and
                ' moves the slider to the same number, 55.
                f.Roll_Cmd.Text = "55"
                Assert.False(f.alarm01.Visible)
                Assert.Equal("", f.ErrorProvider1.GetError(f.Roll_Cmd))
                Assert.True(f.Pro_value.Enabled)
                Assert.Equal(55, f.slide_Roll_Cmd.Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub A_moved_slider_fills_its_box_and_the_expo_twins_mirror()
        WithForm(
            Sub(f)
                ' A slider moved in code fills its box with the same number as text and marks the
                ' box red.
                f.slide_Roll_P.Value = 70
                Assert.Equal("70", f.Roll_P.Text)
                Assert.Equal(Color.Red, f.Roll_P.ForeColor)

                ' slide_Roll_EXP_Level and slide32 mirror each other, and both boxes,
                ' Roll_EXP_Level and P1_t02, follow them.
                f.slide_Roll_EXP_Level.Value = 4
                Assert.Equal(4, f.slide32.Value)
                Assert.Equal("4", f.P1_t02.Text)
                Assert.Equal("4", f.Roll_EXP_Level.Text)
                ' Typing into the twin box flows back through Roll_EXP_Level to its slider: "2"
                ' gives 2.
                f.P1_t02.Text = "2"
                Assert.Equal("2", f.Roll_EXP_Level.Text)
                Assert.Equal(2, f.slide_Roll_EXP_Level.Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub A_hiller_and_bell_sum_out_of_bounds_is_flagged()
        WithForm(
            Sub(f)
                f.show_adv_setting_only()
                f.Main_Group.Tabs(9).Selected = True
                ' By the bounds in the message, 40 + 38 = 78 falls below 79, and the mark goes on
                ' Hiller. The later 45 + 38 = 83 lies inside 79..151.
                f.Bell.Text = "40"
                f.Hiller.Text = "38"
                Assert.True(f.alarm16.Visible)
                Assert.Equal("79<She+Bell<151", f.alarm16.Text)
                Assert.Equal("79<She+Bell<151", f.ErrorProvider1.GetError(f.Hiller))
                Assert.False(f.Pro_value.Enabled)
                ' Mending the pair from the other box clears the mark and unblocks Pro_value.
                f.Bell.Text = "45"
                Assert.Equal("", f.ErrorProvider1.GetError(f.Hiller))
                Assert.True(f.Pro_value.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub Option_switches_turn_their_values_off_and_on()
        WithForm(
            Sub(f)
                ' Each click on PictureBox3 flips Piro_Flag between "1" and "0". At "0", the box
                ' and slider are disabled and the slider turns light grey.
                Raise(f.PictureBox3, "OnClick", EventArgs.Empty)
                Assert.Equal("0", f.Piro_Flag.Text)
                Assert.False(f.Piro_Opt.Enabled Or f.slide_Piro_Opt.Enabled)
                Assert.Equal(Color.LightGray, f.slide_Piro_Opt.Appearance.BackColor)
                Raise(f.PictureBox3, "OnClick", EventArgs.Empty)
                Assert.Equal("1", f.Piro_Flag.Text)
                Assert.True(f.Piro_Opt.Enabled And f.slide_Piro_Opt.Enabled)

                Raise(f.PictureBox4, "OnClick", EventArgs.Empty)
                Assert.Equal("0", f.Bell_Delay_Flag.Text)
                Assert.False(f.Bell_Delay.Enabled Or f.slide_Bell_Delay.Enabled)
                ' Writing "1" straight into Bell_Delay_Flag re-enables the box and slider and
                ' colours the slider DodgerBlue, so the enabled state follows the flag's text, not
                ' only the click.
                f.Bell_Delay_Flag.Text = "1"
                Assert.True(f.Bell_Delay.Enabled And f.slide_Bell_Delay.Enabled)
                Assert.Equal(Color.DodgerBlue, f.slide_Bell_Delay.Appearance.BackColor)

                ' PictureBox39 flips RPM_off_flg and swaps Main_9_8 between the two texts Form2
                ' keeps for it.
                Raise(f.PictureBox39, "OnClick", EventArgs.Empty)
                Assert.True(f.RPM_off_flg)
                Assert.Equal(f.Main_9_8_1_str, f.Main_9_8.Text)
                Raise(f.PictureBox39, "OnClick", EventArgs.Empty)
                Assert.False(f.RPM_off_flg)
                Assert.Equal(f.Main_9_8_0_str, f.Main_9_8.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub An_opened_setting_file_fills_the_fields_and_picks_its_user_profile()
        Dim dir As String = TempFolder()
        Dim file As String = Path.Combine(dir, "mine.txt")
        Dim values = PresetValues("450_Nor.txt")
        ' VB names are not case-sensitive, so the local file hides System.IO.File here and the
        ' call needs IO.File. Each value gets its ';' back, giving the file the presets' own
        ' layout.
        IO.File.WriteAllLines(file, values.Select(Function(v) v & ";"))
        WithForm(
            Sub(f)
                ChooseFile(Sub() f.ToolStrip_Open.PerformClick(), file)
                ' Values are indexed by line: Hiller comes from the fifth line and Yaw_Cmd from
                ' the seventeenth.
                Assert.Equal(values(4), f.Hiller.Text)
                Assert.Equal(values(16), f.Yaw_Cmd.Text)
                ' Loading this 450 file enables the 450 user button but not the 700 one, shows tab
                ' 6, sets User_Heli_Type to 11 and leaves color_check True.
                Assert.True(f._450_User.Enabled)
                Assert.False(f._700_User.Enabled)
                Assert.True(f.Main_Group.Tabs(6).Visible)
                Assert.Equal(11, f.User_Heli_Type)
                Assert.True(f.color_check())
            End Sub)
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub Save_writes_the_fields_as_24_lines()
        Dim dir As String = TempFolder()
        Dim file As String = Path.Combine(dir, "saved.txt")
        WithForm(
            Sub(f)
                f.Main_Group.Tabs(5).Selected = True
                ' On tab 5, the 700_Pro button loads that preset before RPM_Gain is typed and the
                ' file is saved.
                f._700_Pro.PerformClick()
                f.RPM_Gain.Text = "25"
                ChooseFile(Sub() f.ToolStrip_Save.PerformClick(), file)
            End Sub)
        ' The file is read after WithForm returns. It must equal the 700_Pro preset line for line,
        ' each value followed by its ';'.
        Assert.Equal(PresetValues("700_Pro.txt").Select(Function(v) v & ";"), IO.File.ReadAllLines(file))
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub A_preset_button_loads_its_preset()
        Dim values = PresetValues("250_Nor.txt")
        WithForm(
            Sub(f)
                f.Main_Group.Tabs(5).Selected = True
                ' The 250 normal preset fills Roll_Cmd from its eighth line and Bell_Delay from
                ' its twenty-third. It also sets User_Heli_Type to 13, enables the 250 user button
                ' but not the 450 one, and keeps tab 6 hidden.
                f._250_Normal.PerformClick()
                Assert.Equal(values(7), f.Roll_Cmd.Text)
                Assert.Equal(values(22), f.Bell_Delay.Text)
                Assert.Equal(13, f.User_Heli_Type)
                Assert.True(f._250_User.Enabled)
                Assert.False(f._450_User.Enabled)
                Assert.False(f.Main_Group.Tabs(6).Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub A_user_button_shows_and_hides_the_advanced_tabs()
        WithForm(
            Sub(f)
                f.Main_Group.Tabs(5).Selected = True
                ' The user button toggles: the first click shows tabs 6 and 9 and sets
                ' User_Heli_Type to 7, and the second click hides the tabs again.
                f._500_User.PerformClick()
                Assert.True(f.Main_Group.Tabs(6).Visible And f.Main_Group.Tabs(9).Visible)
                Assert.Equal(7, f.User_Heli_Type)
                f._500_User.PerformClick()
                Assert.False(f.Main_Group.Tabs(6).Visible Or f.Main_Group.Tabs(9).Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Read_shows_the_advanced_tabs()
        WithForm(
            Sub(f)
                f.Main_Group.Tabs(5).Selected = True
                ' Read on tab 5 shows tabs 6 and 9 and sets Read_Btn_Clicked.
                f.Read_Btn.PerformClick()
                Assert.True(f.Main_Group.Tabs(6).Visible And f.Main_Group.Tabs(9).Visible)
                Assert.True(f.Read_Btn_Clicked)
            End Sub)
        WithForm(
            Sub(f)
                f.Main_Group.Tabs(10).Selected = True
                f.Read_Btn.PerformClick()
                ' Read on tab 10 must leave tab 10's page shown. When a hidden tab comes back, the
                ' stub's Visible setter inserts its page and then re-selects the active tab's
                ' page, so an insertion before it does not move the selection.
                Assert.Same(f.Main_Group.Tabs(10).TabPage, f.Main_Group.SelectedTab)
            End Sub)
    End Sub

    <Fact>
    Public Sub Recall_answered_yes_fills_the_fields_in_black()
        WithForm(
            Sub(f)
                f.show_adv_setting_only()
                f.Main_Group.Tabs(9).Selected = True
                For Each entry In {0, 1}
                    f.ComboBox2.SelectedIndex = entry
                    Assert.NotNull(Confirm(Sub() f.recall.PerformClick(), True))
                    ' Entry 0 maps to the _default resource and entry 1 to default_2. Split on
                    ' ',', field 9 must land in Roll_Cmd and field 7 in Bell.
                    Dim preset = If(entry = 0, Global.OBVOLIN.My.Resources._default, Global.OBVOLIN.My.Resources.default_2).Split(","c)
                    Assert.Equal(preset(9), f.Roll_Cmd.Text)
                    Assert.Equal(preset(7), f.Bell.Text)
                    ' After a recall, color_check is True, both alarms are hidden and Pro_value is
                    ' enabled.
                    Assert.True(f.color_check())
                    Assert.False(f.alarm16.Visible Or f.alarm17.Visible)
                    Assert.True(f.Pro_value.Enabled)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub Clicking_combobox2_lists_the_setting_files()
        Dim dir As String = TempFolder()
        IO.File.WriteAllText(Path.Combine(dir, "heli.txt"), "")
        WithForm(
            Sub(f)
                ' setting_folder is private, so reflection points it at the temporary folder.
                GetType(Form2).GetField("setting_folder", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, dir)
                ' A left mouse-down refills the list: the two defaults come first, then each .txt
                ' file's name without its extension, so heli.txt gives "heli".
                Raise(f.ComboBox2, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                Assert.Equal({"Default 1", "Default 2", "heli"}, f.ComboBox2.Items.Cast(Of String)())
                ' A folder with files but no .txt drops the stale name.
                IO.File.Delete(Path.Combine(dir, "heli.txt"))
                IO.File.WriteAllText(Path.Combine(dir, "notes.dat"), "")
                Raise(f.ComboBox2, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                ' Once heli.txt is gone and only notes.dat remains, the list falls back to the two
                ' defaults.
                Assert.Equal({"Default 1", "Default 2"}, f.ComboBox2.Items.Cast(Of String)())
            End Sub)
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub A_chosen_language_opens_the_dialog()
        WithForm(
            Sub(f)
                ' Choosing Japanese opens the dialog, answered yes here, and sets msgbox_num to 8.
                Assert.NotNull(Confirm(Sub() f.ComboBox1.SelectedItem = "Japanese", True))
                Assert.Equal(8, f.msgbox_num)
            End Sub)
    End Sub

    <Fact>
    Public Sub Update_starts_the_chosen_program_and_closes_the_window()
        Dim dir As String = TempFolder()
        Dim program As String = Path.Combine(dir, "update.sh")
        Dim mark As String = Path.Combine(dir, "ran")
        ' The program is a shell script that touches the mark file when run, and chmod makes it
        ' executable. This test therefore needs a Unix host with sh and chmod.
        IO.File.WriteAllText(program, "#!/bin/sh" & vbLf & "touch '" & mark & "'" & vbLf)
        Process.Start("chmod", "+x " & program).WaitForExit()
        WithForm(
            Sub(f)
                f.Main_Group.Tabs(12).Selected = True
                ChooseFile(Sub() f.Update_Btn.PerformClick(), program)
                ' Choosing the program hides the window.
                Assert.False(f.Visible)
            End Sub)
        Dim waited As Integer = 0
        ' The script runs outside the test, so the mark is polled every 100 ms for up to 10000 ms,
        ' which is 100 checks in all.
        While Not IO.File.Exists(mark) AndAlso waited < 10000
            Threading.Thread.Sleep(100)
            waited += 100
        End While
        Assert.True(IO.File.Exists(mark))
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub The_public_calls()
        WithForm(
            Sub(f)
                ' The expected values fit a linear map of 100..200 onto 0..100 percent: (150 −
                ' 100) / (200 − 100) × 100 = 50, and 50 percent maps back to 150.
                Assert.Equal("50", f.data_to_percent(True, 200, 100, 150))
                Assert.Equal(150.0F, f.Percent_to_data(True, 200, 100, 50))

                ' A typed value makes color_check False, and FontBlack makes it True again.
                f.Roll_P.Text = "50"
                Assert.False(f.color_check())
                f.FontBlack()
                Assert.True(f.color_check())

                ' With Heli_Type 9, Select_Heli_Type sets the label to "TREX-450 Normal".
                f._Data_Str.Heli_Type = 9
                f.Select_Heli_Type()
                Assert.Equal("TREX-450 Normal", f.ToolStrip_Type.Text)

                f.rs232close()
            End Sub)
    End Sub

End Class
