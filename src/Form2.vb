' Edits a set of numeric parameters held in text boxes, each paired with a slider, and moves them
' between the form and _Data_Str. Values reach the boxes from one of two built-in comma-separated
' presets (recall_Click) or from a text file (Open_setting_Click), and Collect_User_Data copies
' them back into _Data_Str.Setting in a fixed index order shared with the file layout. Edit
' handlers paint a box red and validate it through ErrorProvider1, keeping Pro_value disabled
' while any box holds an error; FontBlack resets the colours after each load and color_check
' reports whether any box has changed colour since. Select_Heli_Type turns the stored type code
' into the tool strip caption and icon, and the file loader picks the User code that matches the
' file's size group. data_to_percent and Percent_to_data convert between a raw value and a 0–100
' position in a range.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set True by the edit handlers below whenever a box or its slider changes.
    ''' </summary>
    Public User_Change_Data_Flg As Boolean
    ' The Piro, Bell delay and RPM switch states, set by PictureBox3, PictureBox4 and PictureBox39.
    Public Piro_off_flg As Boolean
    Public Bell_Delay_off_flg As Boolean
    Public RPM_off_flg As Boolean
    ''' <summary>
    ''' The preset fields split by recall_Click, kept between calls.
    ''' </summary>
    Public recall_dataSep As String()
    ''' <summary>
    ''' Copy of _Data_Str.Heli_Type taken by Select_Heli_Type.
    ''' </summary>
    Public Heli_Type As Byte
    ''' <summary>
    ''' When True, recall_Click reloads a preset without asking for confirmation.
    ''' </summary>
    Public factory_flg As Boolean
    ''' <summary>
    ''' When True, Open_setting_Click shows no file dialog and loads from fname as already set.
    ''' </summary>
    Public flg_from_combobox As Boolean
    Public link_chk_flg As Boolean
    ' The captions that PictureBox39_Click puts on Main_9_8.
    Public Main_9_8_0_str As String = "RPM switch: On"
    Public Main_9_8_1_str As String = "RPM switch: Off"

    ''' <summary>
    ''' Copies 23 boxes into index0 to index22 in the same order as the first 23 lines of a file
    ''' read by Open_setting_Click, then the RPM gain and the type code. CInt rounds half to even,
    ''' so "12.5" gives 12. A box that fails conversion throws into the Catch: fields assigned
    ''' before it keep their new values, and later ones, Heli_Type included, stay as they were.
    ''' </summary>
    Public Sub Collect_User_Data()
        Try
            _Data_Str.Setting.index0 = CInt(Roll_EXP_Level.Text)
            _Data_Str.Setting.index1 = CInt(Piro_Flag.Text)
            _Data_Str.Setting.index2 = CInt(Bell_Delay_Flag.Text)
            _Data_Str.Setting.index3 = CInt(Back.Text)
            _Data_Str.Setting.index4 = CInt(Hiller.Text)
            _Data_Str.Setting.index5 = CInt(Bell.Text)
            _Data_Str.Setting.index6 = CInt(Rud_ACC.Text)
            _Data_Str.Setting.index7 = CInt(Roll_Cmd.Text)
            _Data_Str.Setting.index8 = CInt(Roll_P.Text)
            _Data_Str.Setting.index9 = CInt(Roll_I.Text)
            _Data_Str.Setting.index10 = CInt(Roll_D.Text)
            _Data_Str.Setting.index11 = CInt(Roll_Ele_Comp.Text)
            _Data_Str.Setting.index12 = CInt(Ele_Cmd.Text)
            _Data_Str.Setting.index13 = CInt(Ele_P.Text)
            _Data_Str.Setting.index14 = CInt(Ele_I.Text)
            _Data_Str.Setting.index15 = CInt(Ele_D.Text)
            _Data_Str.Setting.index16 = CInt(Yaw_Cmd.Text)
            _Data_Str.Setting.index17 = CInt(Yaw_P.Text)
            _Data_Str.Setting.index18 = CInt(Yaw_I.Text)
            _Data_Str.Setting.index19 = CInt(Yaw_D.Text)
            _Data_Str.Setting.index20 = CInt(Yaw_Comp.Text)
            _Data_Str.Setting.index21 = CInt(Piro_Opt.Text)
            _Data_Str.Setting.index22 = CInt(Bell_Delay.Text)
            ' When RPM_off_flg is True the gain is stored offset by 1000, so a field value of 25
            ' becomes 1025. Otherwise the text is stored as typed, through implicit conversion.
            If RPM_off_flg = True Then _Data_Str.RPM_Gain = CSng(RPM_Gain.Text) + 1000 Else _Data_Str.RPM_Gain = RPM_Gain.Text
            ' In this file User_Heli_Type is set only by Open_setting_Click, to 3, 7, 11 or 15,
            ' the User code of each size in Select_Heli_Type.
            _Data_Str.Heli_Type = User_Heli_Type

        Catch ex As Exception
            MsgBox("Please, Check All Data.")
        End Try

    End Sub

    ''' <summary>
    ''' Codes come in groups of four per size, ordered Expert, Normal, Beginner, User. Code 6 is
    ''' group 6 \ 4 = 1 and position 6 Mod 4 = 2, a Beginner entry with the chicken image. The User
    ''' entries clear the image. A code above 15 matches no case and leaves the tool strip as it
    ''' was.
    ''' </summary>
    Public Sub Select_Heli_Type()

        Heli_Type = _Data_Str.Heli_Type

        Select Case Heli_Type
            Case 0
                ToolStrip_Type.Text = "TREX-700 Expert"
                ToolStrip_Type.Image = My.Resources.eagle

            Case 1
                ToolStrip_Type.Text = "TREX-700 Normal"
                ToolStrip_Type.Image = My.Resources.bird

            Case 2
                ToolStrip_Type.Text = "TREX-700 Beginner"
                ToolStrip_Type.Image = My.Resources.chicken

            Case 3
                ToolStrip_Type.Text = "TREX-700 User"
                ToolStrip_Type.Image = Nothing

            Case 4
                ToolStrip_Type.Text = "TREX-500~600 Expert"
                ToolStrip_Type.Image = My.Resources.eagle

            Case 5
                ToolStrip_Type.Text = "TREX-500~600 Normal"
                ToolStrip_Type.Image = My.Resources.bird

            Case 6
                ToolStrip_Type.Text = "TREX-500~600 Beginner"
                ToolStrip_Type.Image = My.Resources.chicken

            Case 7
                ToolStrip_Type.Text = "TREX-500~600 User"
                ToolStrip_Type.Image = Nothing
            Case 8
                ToolStrip_Type.Text = "TREX-450 Expert"
                ToolStrip_Type.Image = My.Resources.eagle

            Case 9
                ToolStrip_Type.Text = "TREX-450 Normal"
                ToolStrip_Type.Image = My.Resources.bird

            Case 10
                ToolStrip_Type.Text = "TREX-450 Beginner"
                ToolStrip_Type.Image = My.Resources.chicken

            Case 11
                ToolStrip_Type.Text = "TREX-450 User"
                ToolStrip_Type.Image = Nothing

            Case 12
                ToolStrip_Type.Text = "TREX-250 Expert"
                ToolStrip_Type.Image = My.Resources.eagle

            Case 13
                ToolStrip_Type.Text = "TREX-250 Normal"
                ToolStrip_Type.Image = My.Resources.bird

            Case 14
                ToolStrip_Type.Text = "TREX-250 Beginner"
                ToolStrip_Type.Image = My.Resources.chicken

            Case 15
                ToolStrip_Type.Text = "TREX-250 User"
                ToolStrip_Type.Image = Nothing

        End Select


    End Sub

    ''' <summary>
    ''' Reloads the boxes from a built-in comma-separated preset chosen by ComboBox2. Unless
    ''' factory_flg is True, the user must first confirm in Form_CH_Msg_01, and answering no leaves
    ''' every box unchanged.
    ''' </summary>
    Private Sub recall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles recall.Click
        If factory_flg = True Then

        Else
            msgbox_num = 5
            My.Forms.Form_CH_Msg_01.PictureBox1.Image = My.Resources.ch_msg_05
            My.Forms.Form_CH_Msg_01.ShowDialog()
            If My.Forms.Form_CH_Msg_01.msg_yes_no = False Then Exit Sub
        End If

        Try
            ' Any ComboBox2 index other than 1 keeps the first preset, including -1 when nothing
            ' is selected.
            Dim open_string As String = My.Resources._default
            If (ComboBox2.SelectedIndex = 0) Then
                open_string = My.Resources._default
            ElseIf (ComboBox2.SelectedIndex = 1) Then
                open_string = My.Resources.default_2
            End If

            Dim last_cr As Short = 0

            '文字列のなかに含まれる文字列を検索する
            '***InStrRev***
            '文字列の中に含まれている文字列が、後ろから数えて何番目の文字かを取得します。
            '見つからなかった場合は0を返します。

            last_cr = InStrRev(open_string, Chr(13))
            ' Cuts the preset after its last carriage return, keeping that return. If the preset
            ' has no carriage return, last_cr is 0 and the string becomes empty.
            open_string = Strings.Left(open_string, last_cr)
            ' Field n of the preset becomes element n of recall_dataSep.
            recall_dataSep = open_string.Split(",".ToCharArray())

        Catch ex As Exception
            ' If this block fails, recall_dataSep keeps the array from an earlier recall, and the
            ' lines below read that.
            MsgBox(ex.Message)
        End Try

        ' These conversions sit outside the Try, so a field that is not a whole number from 0 to
        ' 255 raises out of this handler. The preset has two fields that Collect_User_Data does
        ' not read, at positions 1 and 4 (P1_t02, P1_t04). From Back onward, preset position is
        ' therefore the Setting index plus 2: Roll_Cmd is index7 there and field 9 here. The round
        ' trip through CByte also normalises text, so "07" shows as 7.
        Roll_EXP_Level.Text = CByte(recall_dataSep(0)).ToString
        P1_t02.Text = CByte(recall_dataSep(1)).ToString
        Piro_Flag.Text = CByte(recall_dataSep(2)).ToString
        Bell_Delay_Flag.Text = CByte(recall_dataSep(3)).ToString
        P1_t04.Text = CByte(recall_dataSep(4)).ToString
        Back.Text = CByte(recall_dataSep(5)).ToString
        Hiller.Text = CByte(recall_dataSep(6)).ToString
        Bell.Text = CByte(recall_dataSep(7)).ToString
        Rud_ACC.Text = CByte(recall_dataSep(8)).ToString
        Roll_Cmd.Text = CByte(recall_dataSep(9)).ToString
        Roll_P.Text = CByte(recall_dataSep(10)).ToString
        Roll_I.Text = CByte(recall_dataSep(11)).ToString
        Roll_D.Text = CByte(recall_dataSep(12)).ToString
        Roll_Ele_Comp.Text = CByte(recall_dataSep(13)).ToString
        Ele_Cmd.Text = CByte(recall_dataSep(14)).ToString
        Ele_P.Text = CByte(recall_dataSep(15)).ToString
        Ele_I.Text = CByte(recall_dataSep(16)).ToString
        Ele_D.Text = CByte(recall_dataSep(17)).ToString
        Yaw_Cmd.Text = CByte(recall_dataSep(18)).ToString
        Yaw_P.Text = CByte(recall_dataSep(19)).ToString
        Yaw_I.Text = CByte(recall_dataSep(20)).ToString
        Yaw_D.Text = CByte(recall_dataSep(21)).ToString
        Yaw_Comp.Text = CByte(recall_dataSep(22)).ToString
        Piro_Opt.Text = CByte(recall_dataSep(23)).ToString
        Bell_Delay.Text = CByte(recall_dataSep(24)).ToString
        ' Each Text assignment above raises that box's TextChanged handler, and for Roll_Cmd that
        ' handler paints the box red. FontBlack comes after all of them, so a fresh preset shows
        ' black and color_check returns True.
        FontBlack()

        ' The sliders take the normalised text through implicit string-to-number conversion.
        slide_Roll_Cmd.Value = Roll_Cmd.Text
        slide_Roll_P.Value = Roll_P.Text
        slide_Roll_I.Value = Roll_I.Text
        slide_Roll_D.Value = Roll_D.Text
        slide_Roll_EXP_Level.Value = Roll_EXP_Level.Text
        slide_Ele_Cmd.Value = Ele_Cmd.Text
        slide_Ele_P.Value = Ele_P.Text
        slide_Ele_I.Value = Ele_I.Text
        slide_Ele_D.Value = Ele_D.Text
        slide32.Value = P1_t02.Text
        slide_Yaw_Cmd.Value = Yaw_Cmd.Text
        slide_Yaw_P.Value = Yaw_P.Text
        slide_Yaw_I.Value = Yaw_I.Text
        slide_Yaw_D.Value = Yaw_D.Text
        slide_Yaw_Comp.Value = Yaw_Comp.Text
        slide_Hiller.Value = Hiller.Text
        slide_Bell.Value = Bell.Text
        slide_Piro_Opt.Value = Piro_Opt.Text
        slide_Bell_Delay.Value = Bell_Delay.Text
        slide_Back.Value = Back.Text
        slide_Roll_Ele_Comp.Value = Roll_Ele_Comp.Text
        slide_Rud_ACC.Value = Rud_ACC.Text

        connectBtn.Focus()
    End Sub

    ''' <summary>
    ''' Declared without As, so it returns an Object holding a String.
    ''' </summary>
    Public Function data_to_percent(ByVal flg As Boolean, ByVal upper As Single, ByVal lower As Single, ByVal data As Single)

        Dim ret_v As Int16 = 0
        If flg = True Then
            ' Maps lower to 0 and upper to 100 linearly: with upper 200, lower 100 and data 150
            ' the result is 100 * (1 - 50 / 100) = 50. Assigning to Int16 rounds to nearest, half
            ' to even, and a result outside -32768 to 32767 throws OverflowException. If upper
            ' equals lower the division gives infinity or NaN, and the Int16 conversion throws.
            ret_v = 100 * (1 - ((upper - data) / (upper - lower)))
        Else
            ' With flg False the raw value is returned, rounded the same way.
            ret_v = data
        End If

        Return ret_v.ToString

    End Function

    ''' <summary>
    ''' Inverse of data_to_percent: upper 200, lower 100 and per 50 give 200 - 100 * 50 / 100 = 150,
    ''' and per 100 gives upper. The Single result is not rounded. per is UInt16, so a negative
    ''' argument fails when it is converted to this parameter.
    ''' </summary>
    Public Function Percent_to_data(ByVal flg As Boolean, ByVal upper As Single, ByVal lower As Single, ByVal per As UInt16)

        If flg = True Then
            Return upper - (upper - lower) * (100 - per) / 100
        Else
            Return per
        End If

    End Function

    ''' <summary>
    ''' Loads the boxes from a text file of at least 24 lines, reading only the text before the
    ''' first ";" on each line, so "45;Roll" gives 45. The first 23 lines follow the Setting index
    ''' order of Collect_User_Data, and the 24th holds the type code.
    ''' </summary>
    Private Sub Open_setting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' With the = operator, VB treats Nothing and "" as equal, so this branch runs for both.
        ' When flg_from_combobox is True no dialog is shown, and a still-blank fname ends the
        ' handler.
        If fname = Nothing Then
            OpenFileDialog1.Reset()
            OpenFileDialog1.InitialDirectory = "C:\My_setting\3GX"

            If flg_from_combobox = False Then

                OpenFileDialog1.FileName = ""
                OpenFileDialog1.Filter = "txt檔(*.txt)|*.txt"
                DialogResult = OpenFileDialog1.ShowDialog()
                fname = OpenFileDialog1.FileName
            End If

            ' A cancelled dialog leaves FileName empty and ends the handler here.
            If fname = "" Then Exit Sub

        End If

        Dim dataSep As String() = New String(1) {}
        ' Upper bound 23 gives 24 elements, one per line read.
        Dim dt As String() = New String(23) {} '再生成
        Try

            ' All 24 values are collected before any box changes. A file with fewer lines throws
            ' IndexOutOfRangeException into the Catch with the boxes untouched, while a bad value
            ' at a later CByte leaves the earlier boxes already updated.
            Dim file_lines As String() = System.IO.File.ReadAllLines(fname)

            For k As UInt16 = 0 To dt.Length - 1
                dataSep = file_lines(k).Split(";".ToCharArray())
                dt(k) = dataSep(0)
            Next

            Roll_EXP_Level.Text = CByte(dt(0)).ToString
            Piro_Flag.Text = CByte(dt(1)).ToString
            Bell_Delay_Flag.Text = CByte(dt(2)).ToString
            Back.Text = CByte(dt(3)).ToString
            Hiller.Text = CByte(dt(4)).ToString
            Bell.Text = CByte(dt(5)).ToString
            Rud_ACC.Text = CByte(dt(6)).ToString
            Roll_Cmd.Text = CByte(dt(7)).ToString
            Roll_P.Text = CByte(dt(8)).ToString
            Roll_I.Text = CByte(dt(9)).ToString
            Roll_D.Text = CByte(dt(10)).ToString
            Roll_Ele_Comp.Text = CByte(dt(11)).ToString
            Ele_Cmd.Text = CByte(dt(12)).ToString
            Ele_P.Text = CByte(dt(13)).ToString
            Ele_I.Text = CByte(dt(14)).ToString
            Ele_D.Text = CByte(dt(15)).ToString
            Yaw_Cmd.Text = CByte(dt(16)).ToString
            Yaw_P.Text = CByte(dt(17)).ToString
            Yaw_I.Text = CByte(dt(18)).ToString
            Yaw_D.Text = CByte(dt(19)).ToString
            Yaw_Comp.Text = CByte(dt(20)).ToString
            Piro_Opt.Text = CByte(dt(21)).ToString
            Bell_Delay.Text = CByte(dt(22)).ToString
            ' Codes group by size as in Select_Heli_Type. A code from 16 to 255 passes CByte but
            ' matches no case below.
            Dim type_code As Byte = CByte(dt(23))

            FontBlack()

            ' Only when User_Click_Openfile_Flg is set does a load switch the form to the User
            ' entry of the file's size group. The four branches differ only in the button they
            ' highlight and the code they store.
            If (User_Click_Openfile_Flg = True) Then
                Select Case type_code
                    Case 0, 1, 2, 3
                        Disable_User_Button()

                        _700_User.Enabled = True
                        _700_User.BackgroundImage = My.Resources.select_o
                        _700_User.ForeColor = Color.Yellow
                        Disable_Button()
                        button_back_image = 99
                        Disable_Other_12_Button()

                        ' Every branch makes tabs 6 to 9 of Main_Group visible.
                        Main_Group.Tabs.Item(6).Visible = True
                        Main_Group.Tabs.Item(7).Visible = True
                        Main_Group.Tabs.Item(8).Visible = True
                        Main_Group.Tabs.Item(9).Visible = True
                        ' Not flips User_Click_flg, so two such loads in a row return it to its
                        ' earlier value.
                        User_Click_flg = Not User_Click_flg
                        FontBlack()
                        ' 3 is the User code for this size in Select_Heli_Type. Collect_User_Data
                        ' stores it into _Data_Str.Heli_Type.
                        User_Heli_Type = 3

                    Case 4, 5, 6, 7

                        Disable_User_Button()

                        _500_User.Enabled = True
                        _500_User.BackgroundImage = My.Resources.select_o
                        _500_User.ForeColor = Color.Yellow


                        Disable_Button()
                        button_back_image = 99
                        Disable_Other_12_Button()

                        Main_Group.Tabs.Item(6).Visible = True
                        Main_Group.Tabs.Item(7).Visible = True
                        Main_Group.Tabs.Item(8).Visible = True
                        Main_Group.Tabs.Item(9).Visible = True
                        User_Click_flg = Not User_Click_flg
                        FontBlack()
                        User_Heli_Type = 7

                    Case 8, 9, 10, 11

                        Disable_User_Button()

                        _450_User.Enabled = True
                        _450_User.BackgroundImage = My.Resources.select_o
                        _450_User.ForeColor = Color.Yellow


                        Disable_Button()
                        button_back_image = 99
                        Disable_Other_12_Button()

                        Main_Group.Tabs.Item(6).Visible = True
                        Main_Group.Tabs.Item(7).Visible = True
                        Main_Group.Tabs.Item(8).Visible = True
                        Main_Group.Tabs.Item(9).Visible = True
                        User_Click_flg = Not User_Click_flg
                        FontBlack()
                        User_Heli_Type = 11
                    Case 12, 13, 14, 15  ' "TREX-250 User"
                        Disable_User_Button()

                        _250_User.Enabled = True
                        _250_User.BackgroundImage = My.Resources.select_o
                        _250_User.ForeColor = Color.Yellow


                        Disable_Button()
                        button_back_image = 99
                        Disable_Other_12_Button()

                        Main_Group.Tabs.Item(6).Visible = True
                        Main_Group.Tabs.Item(7).Visible = True
                        Main_Group.Tabs.Item(8).Visible = True
                        Main_Group.Tabs.Item(9).Visible = True
                        User_Click_flg = Not User_Click_flg
                        FontBlack()
                        User_Heli_Type = 15

                End Select
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        connectBtn.Focus()
        ' Cleared after the Try whether or not the load worked. A name set beforehand is used for
        ' one load only, and the next call with an empty fname asks for a file again.
        fname = ""

    End Sub

    ''' <summary>
    ''' Covers RPM_Gain as well, which color_check does not read.
    ''' </summary>
    Public Sub FontBlack()
        Roll_Cmd.ForeColor = Color.Black
        Roll_P.ForeColor = Color.Black
        Roll_I.ForeColor = Color.Black
        Roll_D.ForeColor = Color.Black
        Roll_EXP_Level.ForeColor = Color.Black
        Ele_Cmd.ForeColor = Color.Black
        Ele_P.ForeColor = Color.Black
        Ele_I.ForeColor = Color.Black
        Ele_D.ForeColor = Color.Black
        P1_t02.ForeColor = Color.Black
        Yaw_Cmd.ForeColor = Color.Black
        Yaw_P.ForeColor = Color.Black
        Yaw_I.ForeColor = Color.Black
        Yaw_D.ForeColor = Color.Black
        Yaw_Comp.ForeColor = Color.Black
        Hiller.ForeColor = Color.Black
        Bell.ForeColor = Color.Black
        Piro_Opt.ForeColor = Color.Black
        Bell_Delay.ForeColor = Color.Black
        Back.ForeColor = Color.Black
        Piro_Flag.ForeColor = Color.Black
        Bell_Delay_Flag.ForeColor = Color.Black
        Roll_Ele_Comp.ForeColor = Color.Black
        Rud_ACC.ForeColor = Color.Black
        RPM_Gain.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' True only when every listed box is Color.Black. Object.Equals on Color also compares how the
    ''' colour was made, so a box set with Color.FromArgb(0, 0, 0) counts as not black. In this file
    ''' red comes from the Roll_Cmd handlers and black from FontBlack, so False after a load means a
    ''' box has changed since.
    ''' </summary>
    Public Function color_check() As Boolean

        Dim ret_flg As Boolean = True
        ' And, not AndAlso, so every box is read even after one fails.
        ret_flg = ret_flg And Object.Equals(Roll_Cmd.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Roll_P.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Roll_I.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Roll_D.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Roll_EXP_Level.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Ele_Cmd.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Ele_P.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Ele_I.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Ele_D.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(P1_t02.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Yaw_Cmd.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Yaw_P.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Yaw_I.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Yaw_D.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Yaw_Comp.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Hiller.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Bell.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Piro_Opt.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Bell_Delay.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Back.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Piro_Flag.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Bell_Delay_Flag.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Roll_Ele_Comp.ForeColor, System.Drawing.Color.Black)
        ret_flg = ret_flg And Object.Equals(Rud_ACC.ForeColor, System.Drawing.Color.Black)
        Return ret_flg

    End Function
    ''' <summary>
    ''' True when none of the checked boxes still carries an ErrorProvider1 message. Each text
    ''' handler clears only its own box, so Pro_value is enabled again only when this holds.
    ''' </summary>
    Private Function No_Error_Left() As Boolean
        For Each box As TextBox In {Roll_Cmd, Roll_P, Roll_I, Roll_D, Roll_EXP_Level, Ele_Cmd, Ele_P, Ele_I, Ele_D, P1_t02,
                                    Yaw_Cmd, Yaw_P, Yaw_I, Yaw_D, Yaw_Comp, RPM_Gain, Hiller, Bell, Piro_Opt, Bell_Delay,
                                    Back, Piro_Flag, Bell_Delay_Flag, Roll_Ele_Comp, Rud_ACC}
            If ErrorProvider1.GetError(box) <> "" Then Return False
        Next
        Return True
    End Function
    ''' <summary>
    ''' Each edit marks the data as changed. Even text outside the allowed range is painted red and
    ''' pushed to the slider, unless the text is not numeric.
    ''' </summary>
    Private Sub Roll_Cmd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Roll_Cmd.TextChanged
        User_Change_Data_Flg = True


        ' Non-numeric text sets the error and disables Pro_value outright. Numeric text clears
        ' only this box's error, and Pro_value is re-enabled only if No_Error_Left finds no other
        ' box in error.
        If IsNumeric(Roll_Cmd.Text) = False Then
            ErrorProvider1.SetError(Roll_Cmd, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Roll_Cmd, "")
            Pro_value.Enabled = No_Error_Left()
            alarm01.Visible = False
        End If

        Try
            ' Int rounds down, so "45.7" is checked as 45. Non-numeric text makes Int throw, and
            ' the empty Catch leaves the colour and slider as they were. Outside 30 to 100, for
            ' example 25, the error just cleared is replaced with "Over Range." and alarm01 is
            ' shown again, yet the box still turns red and the slider is still given 25.
            Dim number As Double = Int(Roll_Cmd.Text)
            If number < 30 Or number > 100 Then
                ErrorProvider1.SetError(Roll_Cmd, "Over Range.")
                Pro_value.Enabled = False
                alarm01.Visible = True
            End If

            Roll_Cmd.ForeColor = Color.Red
            slide_Roll_Cmd.Value = Int(Roll_Cmd.Text)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Writing the slider value into the text raises Roll_Cmd_TextChanged. That handler validates
    ''' the value and writes Int of the same number back to slide_Roll_Cmd.
    ''' </summary>
    Private Sub slide_Roll_Cmd_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slide_Roll_Cmd.ValueChanged
        User_Change_Data_Flg = True

        Roll_Cmd.ForeColor = Color.Red

        Roll_Cmd.Text = Int(slide_Roll_Cmd.Value)


    End Sub

End Class
