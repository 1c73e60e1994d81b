' Runs a step-by-step wizard over nested Infragistics tab controls. Next walks a per-section step
' counter through the pages of main tabs 0 to 4, and Back rewinds that counter and replays Next.
' Main_Group_SelectedTabChanged resets the counter of the section being entered, plays or stops
' the embedded media players, and swaps the Next/Back pair for Apply and Read from main tab 5 on.
' Each inner tab group records its index before and after a change and, unless Next is running,
' selects the old tab again, so its pages change only through the buttons. Stop_Mouse_Click is the
' shared state that tells those handlers a change comes from Next.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Apply and Read_Btn are shown on main tabs 5 and above, except tab 12, where they take the
    ''' place of Next and Back.
    ''' </summary>
    Friend WithEvents Apply As System.Windows.Forms.Button
    Friend WithEvents Read_Btn As System.Windows.Forms.Button
    ''' <summary>
    ''' MediaPlayer0 plays while main tab 0 is shown and is stopped on every other main tab;
    ''' MediaPlayer1 and MediaPlayer2 play only on main tab 5.
    ''' </summary>
    Friend WithEvents MediaPlayer2 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents MediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents MediaPlayer0 As AxWMPLib.AxWindowsMediaPlayer

    ''' <summary>
    ''' Set True by Read_Btn_Click; nothing in this class sets it back to False.
    ''' </summary>
    Public Read_Btn_Clicked As Boolean

    ''' <summary>
    ''' Step counters for main tabs 0 to 4. Each holds the step the next Next click will show; the
    ''' page on screen is one step lower. For example, after Line_Tab_Group tab 2 is shown,
    ''' Line_step is 3.
    ''' </summary>
    Public Intro_step As Byte
    Public NoBalance_step As Byte
    Public TailGyro_step As Byte
    Public SetSpeed_step As Byte

    ''' <summary>
    ''' True for the whole of Conti_Btn_Click, so the inner groups' SelectedTabChanged handlers
    ''' leave Next's own selections in place instead of reverting them.
    ''' </summary>
    Public Stop_Mouse_Click As Boolean

    ''' <summary>
    ''' The section blocks are tested in order 0 to 4 and are not exclusive. When a step selects the
    ''' next main tab, that later block's test becomes true and it runs in the same click, so
    ''' crossing into a section shows its first page at once. Each case shows one page and adds one
    ''' to its counter. The last case of a section selects the next main tab and sets that section's
    ''' counter to 0.
    ''' </summary>
    Private Sub Conti_Btn_Click(sender As System.Object, e As System.EventArgs) Handles Conti_Btn.Click
        Stop_Mouse_Click = True

        If (Main_Group.Tabs(0).Selected = True) Then
            Select Case Intro_step
                ' With Intro_step at 0, Next stays on main tab 0 and only moves the counter to 1;
                ' the following click takes case 1 into the Line section.
                Case 0

                    Main_Group.Tabs(0).Selected = True
                    Intro_step = Intro_step + 1

                Case 1

                    Main_Group.Tabs(1).Selected = True
                    Line_Tab_Group.Tabs(0).Selected = True
                    ' Line_step is set after Main_Group.Tabs(1) is selected, so the block below
                    ' starts from step 0 and shows Line_Tab_Group tab 0 in this same click.
                    Line_step = 0

                Case Else

            End Select
        End If
        '---------------------------------------------------------------------------------------------------
        If (Main_Group.Tabs(1).Selected = True) Then

            Select Case Line_step
                Case 0
                    next_click_Flg = True

                    Main_Group.Tabs(1).Selected = True
                    Line_Tab_Group.Tabs(0).Selected = True
                    Line_step = Line_step + 1
                Case 1
                    next_click_Flg = True

                    Main_Group.Tabs(1).Selected = True
                    Line_Tab_Group.Tabs(1).Selected = True
                    Line_step = Line_step + 1
                Case 2
                    next_click_Flg = True

                    Main_Group.Tabs(1).Selected = True
                    Line_Tab_Group.Tabs(2).Selected = True
                    Line_step = Line_step + 1
                Case 3
                    next_click_Flg = True

                    Main_Group.Tabs(1).Selected = True
                    Line_Tab_Group.Tabs(3).Selected = True
                    Line_step = Line_step + 1
                Case 4
                    next_click_Flg = True

                    Main_Group.Tabs(1).Selected = True
                    Line_Tab_Group.Tabs(4).Selected = True
                    Line_step = Line_step + 1
                Case 5, 6
                    next_click_Flg = True

                    ' NoBalance_step is set after the selection so it replaces the 1 written by
                    ' Main_Group_SelectedTabChanged. The Main_Group.Tabs(2) block below then runs
                    ' with NoBalance_step at 0 in this same click, shows NO_Balance_Sys_Group tab 0
                    ' and leaves NoBalance_step at 1.
                    Main_Group.Tabs(2).Selected = True : NoBalance_step = 0
                Case Else

            End Select

            ' next_click_Flg is True only while the Line block selects a page, including the
            ' switch to main tab 2, and is cleared before the later blocks run.
            next_click_Flg = False

        End If
        '------------------------------------------------
        If (Main_Group.Tabs(2).Selected = True) Then
            ' Cases 1 to 4 walk Mechanical_Group tabs 0 to 3, cases 5 and 6 walk Ele_Group tabs 0
            ' and 1, and cases 7 to 9 show outer tabs 3 to 5. After the step-9 page the counter is
            ' 10, and the next click leaves the section.
            Select Case NoBalance_step
                Case 0
                    NO_Balance_Sys_Group.Tabs(0).Selected = True
                    NoBalance_step = NoBalance_step + 1
                Case 1
                    NO_Balance_Sys_Group.Tabs(1).Selected = True
                    ' Each Mechanical_Group page is reached through NO_Balance_Sys_Group tab 1, and
                    ' each Ele_Group page through tab 2, so both the outer and the inner tab are
                    ' set.
                    Mechanical_Group.Tabs(0).Selected = True
                    NoBalance_step = NoBalance_step + 1
                Case 2
                    Mechanical_Group.Tabs(1).Selected = True
                    NoBalance_step = NoBalance_step + 1
                Case 3
                    Mechanical_Group.Tabs(2).Selected = True
                    NoBalance_step = NoBalance_step + 1
                Case 4
                    ' Cases 4 and 6 set the outer tab again because Back can reach them from a
                    ' different outer tab. From Ele_Group tab 0 the counter is 6; Back makes it 4,
                    ' and this case must move from NO_Balance_Sys_Group tab 2 back to tab 1.
                    NO_Balance_Sys_Group.Tabs(1).Selected = True
                    Mechanical_Group.Tabs(3).Selected = True
                    NoBalance_step = NoBalance_step + 1
                Case 5
                    NO_Balance_Sys_Group.Tabs(2).Selected = True
                    Ele_Group.Tabs(0).Selected = True
                    NoBalance_step = NoBalance_step + 1
                Case 6
                    NO_Balance_Sys_Group.Tabs(2).Selected = True
                    Ele_Group.Tabs(1).Selected = True
                    NoBalance_step = NoBalance_step + 1
                Case 7
                    NO_Balance_Sys_Group.Tabs(3).Selected = True
                    NoBalance_step = NoBalance_step + 1
                Case 8
                    NO_Balance_Sys_Group.Tabs(4).Selected = True
                    NoBalance_step = NoBalance_step + 1
                Case 9
                    NO_Balance_Sys_Group.Tabs(5).Selected = True
                    NoBalance_step = NoBalance_step + 1
                Case 10
                    ' TailGyro_step is assigned after the selection, replacing the 1 written by
                    ' Main_Group_SelectedTabChanged, so the block below shows Tail_Gyro_Group tab
                    ' 0 in this same click.
                    Main_Group.Tabs(3).Selected = True
                    TailGyro_step = 0

                Case Else

            End Select

        End If
        '------------------------------------------------------------
        If (Main_Group.Tabs(3).Selected = True) Then
            ' Tail_Gyro_Group tab 5 holds Tail_Servo_Group, so steps 5 and 6 show its two pages.
            ' Steps 0 to 8 cover nine pages in all, and step 9 moves to main tab 4.
            Select Case TailGyro_step
                Case 0
                    Tail_Gyro_Group.Tabs(0).Selected = True
                    TailGyro_step = TailGyro_step + 1
                Case 1
                    Tail_Gyro_Group.Tabs(1).Selected = True
                    TailGyro_step = TailGyro_step + 1
                Case 2
                    Tail_Gyro_Group.Tabs(2).Selected = True
                    TailGyro_step = TailGyro_step + 1
                Case 3
                    Tail_Gyro_Group.Tabs(3).Selected = True
                    TailGyro_step = TailGyro_step + 1
                Case 4
                    Tail_Gyro_Group.Tabs(4).Selected = True
                    TailGyro_step = TailGyro_step + 1
                Case 5
                    Tail_Gyro_Group.Tabs(5).Selected = True
                    Tail_Servo_Group.Tabs(0).Selected = True
                    TailGyro_step = TailGyro_step + 1
                Case 6
                    ' Step 6 selects tab 5 again for Back: from Tail_Gyro_Group tab 6 the counter
                    ' is 8, and minus 2 gives 6.
                    Tail_Gyro_Group.Tabs(5).Selected = True
                    Tail_Servo_Group.Tabs(1).Selected = True
                    TailGyro_step = TailGyro_step + 1
                Case 7
                    Tail_Gyro_Group.Tabs(6).Selected = True
                    TailGyro_step = TailGyro_step + 1
                Case 8
                    Tail_Gyro_Group.Tabs(7).Selected = True
                    TailGyro_step = TailGyro_step + 1
                Case 9
                    Main_Group.Tabs(4).Selected = True
                    ' As in the other sections, the counter is set after the selection so the
                    ' block below starts at step 0 in this click.
                    SetSpeed_step = 0
                Case Else

            End Select

        End If
        '--------------------------------------------------------------------
        If (Main_Group.Tabs(4).Selected = True) Then
            ' Three pages, then step 3 selects main tab 5, where Next and Back are hidden;
            ' SetSpeed_step is left at 3.
            Select Case SetSpeed_step
                Case 0
                    Set_Speed_Group.Tabs(0).Selected = True
                    SetSpeed_step = SetSpeed_step + 1

                Case 1
                    Set_Speed_Group.Tabs(1).Selected = True
                    SetSpeed_step = SetSpeed_step + 1

                Case 2
                    Set_Speed_Group.Tabs(2).Selected = True
                    SetSpeed_step = SetSpeed_step + 1
                Case 3
                    Main_Group.Tabs(5).Selected = True
                Case Else

            End Select

        End If
        ' Cleared only after every cascaded selection has raised its events, so the revert
        ' handlers act again only on changes made after Next returns.
        Stop_Mouse_Click = False
    End Sub
    ''' <summary>
    ''' Back moves a counter two steps back and replays Next, which shows the previous page and
    ''' advances the counter by one. For example, on Line_Tab_Group tab 2 Line_step is 3.
    ''' Subtracting 2 gives 1, so Next shows tab 1 and leaves Line_step at 2.
    ''' </summary>
    Private Sub Back_Btn_Click(sender As System.Object, e As System.EventArgs) Handles Back_Btn.Click

        ' Past the first inner page of a section, the counter is rewound and Next is replayed. On
        ' the first inner page, the previous section's last page is shown instead.
        If Main_Group.ActiveTab.Index = 1 And Line_Tab_Group.ActiveTab.Index > 0 Then
            Try
                Line_step = Line_step - 2
            Catch ex As Exception
                ' If the subtraction cannot be stored in the counter, the catch restarts the
                ' section at step 0.
                Line_step = 0

            End Try
            Conti_Btn_Click(sender, e)
            Exit Sub
        End If

        ' Selecting main tab 0 runs Main_Group_SelectedTabChanged, which sets Intro_step to 1 and
        ' disables Back. No Exit Sub is needed, because every later test requires main tab 2, 3 or
        ' 4.
        If Main_Group.ActiveTab.Index = 1 And Line_Tab_Group.ActiveTab.Index = 0 Then
            Main_Group.Tabs(0).Selected = True
        End If

        '-----------------

        If Main_Group.ActiveTab.Index = 2 And NO_Balance_Sys_Group.ActiveTab.Index > 0 Then
            Try
                ' NoBalance_step is a Byte, so a result below 0 does not fit, and the catch then
                ' restarts the section at step 0.
                NoBalance_step = NoBalance_step - 2
            Catch ex As Exception
                NoBalance_step = 0
            End Try
            Conti_Btn_Click(sender, e)
            Exit Sub
        End If

        If Main_Group.ActiveTab.Index = 2 And NO_Balance_Sys_Group.ActiveTab.Index = 0 Then

            ' The counter is assigned after the main tab is selected, because
            ' Main_Group_SelectedTabChanged sets it to 1 for that tab. With Line_step at 4, the
            ' replayed Next shows Line_Tab_Group tab 4, the last Line page.
            Main_Group.Tabs(1).Selected = True
            Line_step = 4

            Conti_Btn_Click(sender, e)
            Exit Sub
        End If
        '------
        If Main_Group.ActiveTab.Index = 3 And Tail_Gyro_Group.ActiveTab.Index > 0 Then
            Try
                TailGyro_step = TailGyro_step - 2
            Catch ex As Exception
                TailGyro_step = 0
            End Try
            Conti_Btn_Click(sender, e)
            Exit Sub
        End If
        If Main_Group.ActiveTab.Index = 3 And Tail_Gyro_Group.ActiveTab.Index = 0 Then
            Main_Group.Tabs(2).Selected = True
            ' With NoBalance_step at 9, the replayed Next shows NO_Balance_Sys_Group tab 5, the last
            ' page of that section.
            NoBalance_step = 9
            Conti_Btn_Click(sender, e)
            Exit Sub
        End If
        '-----------------------------------------
        If Main_Group.ActiveTab.Index = 4 And Set_Speed_Group.ActiveTab.Index > 0 Then
            Try
                SetSpeed_step = SetSpeed_step - 2
            Catch ex As Exception
                SetSpeed_step = 0
            End Try
            Conti_Btn_Click(sender, e)
            Exit Sub
        End If
        If Main_Group.ActiveTab.Index = 4 And Set_Speed_Group.ActiveTab.Index = 0 Then
            Main_Group.Tabs(3).Selected = True
            ' With TailGyro_step at 8, the replayed Next shows Tail_Gyro_Group tab 7, the last page
            ' of that section.
            TailGyro_step = 8
            Conti_Btn_Click(sender, e)
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Runs on every main-tab change, including those made by Next and Back. It puts the counter of
    ''' the section entered at 1, the value Next expects while that section's first page is shown.
    ''' Callers that must show the first page write 0 after selecting.
    ''' </summary>
    Private Sub Main_Group_SelectedTabChanged(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles Main_Group.SelectedTabChanged

        ' Hidden first, then shown again only by the tab 12 test at the end.
        Update_Btn.Visible = False


        If Main_Group.ActiveTab.Index = 0 Then
            Back_Btn.BackgroundImage = My.Resources.back_g
            Back_Btn.Enabled = False
            MediaPlayer0.Ctlcontrols.play()
            Intro_step = 1
        Else
            Back_Btn.BackgroundImage = My.Resources.back_b
            Back_Btn.Enabled = True
            MediaPlayer0.Ctlcontrols.stop()
        End If

        If Main_Group.ActiveTab.Index = 1 Then
            Line_step = 1
        End If
        If Main_Group.ActiveTab.Index = 2 Then
            NoBalance_step = 1
        End If
        If Main_Group.ActiveTab.Index = 3 Then
            TailGyro_step = 1
        End If
        If Main_Group.ActiveTab.Index = 4 Then
            SetSpeed_step = 1
        End If

        ' MediaPlayer3 and MediaPlayer4 are started and stopped together with 1 and 2. Entering
        ' tab 5 also puts Set_Speed_Group back on its first tab.
        If Main_Group.ActiveTab.Index = 5 Then
            Set_Speed_Group.Tabs(0).Selected = True
            MediaPlayer1.Ctlcontrols.play()
            MediaPlayer2.Ctlcontrols.play()
            MediaPlayer3.Ctlcontrols.play()
            MediaPlayer4.Ctlcontrols.play()
        Else
            MediaPlayer1.Ctlcontrols.stop()
            MediaPlayer2.Ctlcontrols.stop()
            MediaPlayer3.Ctlcontrols.stop()
            MediaPlayer4.Ctlcontrols.stop()
        End If

        ' From main tab 5 on, the wizard buttons give way to Apply and Read_Btn.
        If Main_Group.ActiveTab.Index >= 5 Then

            Conti_Btn.Visible = False
            Back_Btn.Visible = False

            Apply.Visible = True
            Read_Btn.Visible = True

        Else
            Conti_Btn.Visible = True
            Back_Btn.Visible = True
            Apply.Visible = False
            Read_Btn.Visible = False
        End If

        '===========================================
        If Main_Group.ActiveTab.Index = 12 Then
            Apply.Visible = False
            Read_Btn.Visible = False
            Update_Btn.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' NO_act_index_1 holds the index from before the last change and NO_act_index_2 the index
    ''' after it. NO_differ_index_flg alternates, so only every other differing change is reverted.
    ''' </summary>
    Public NO_act_index_1 As Byte
    Public NO_act_index_2 As Byte
    Public NO_differ_index_flg As Boolean
    Private Sub NO_Balance_Sys_Group_ActiveTabChanged(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles NO_Balance_Sys_Group.ActiveTabChanged
        Try
            ' If ActiveTab is Nothing, the read throws, the catch swallows it and the previous
            ' index is kept.
            NO_act_index_2 = NO_Balance_Sys_Group.ActiveTab.Index
        Catch ex As Exception

        End Try

    End Sub
    Private Sub NO_Balance_Sys_Group_ActiveTabChanging(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) Handles NO_Balance_Sys_Group.ActiveTabChanging
        Try
            ' Captured before the change takes effect, this is the tab a revert selects again.
            NO_act_index_1 = NO_Balance_Sys_Group.ActiveTab.Index
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Outside Next, a change to a different tab is undone by selecting NO_act_index_1 again. That
    ''' reselection raises this handler once more with the indexes still differing. The flag, now
    ''' True, makes that pass only clear itself, which ends the cycle.
    ''' </summary>
    Private Sub NO_Balance_Sys_Group_SelectedTabChanged(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles NO_Balance_Sys_Group.SelectedTabChanged

        If Stop_Mouse_Click = False Then
            If NO_act_index_1 <> NO_act_index_2 Then
                If NO_differ_index_flg = True Then
                    NO_differ_index_flg = False
                Else
                    NO_differ_index_flg = True
                    NO_Balance_Sys_Group.Tabs(NO_act_index_1).Selected = True
                End If

            End If
        End If

    End Sub
    ''' <summary>
    ''' Mechanical_Group, Ele_Group, Tail_Gyro_Group, Tail_Servo_Group and Set_Speed_Group below use
    ''' the same capture-and-revert scheme as NO_Balance_Sys_Group, each with its own index pair and
    ''' flag.
    ''' </summary>
    Public Mec_act_index_1 As Byte
    Public Mec_act_index_2 As Byte
    Public Mec_differ_index_flg As Boolean
    Private Sub Mechanical_Group_ActiveTabChanged(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles Mechanical_Group.ActiveTabChanged
        Try
            Mec_act_index_2 = Mechanical_Group.ActiveTab.Index
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Mechanical_Group_ActiveTabChanging(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) Handles Mechanical_Group.ActiveTabChanging
        Try
            Mec_act_index_1 = Mechanical_Group.ActiveTab.Index
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Next's own Mechanical_Group selections, such as NoBalance steps 2 and 3, survive because
    ''' Stop_Mouse_Click is True while they are made.
    ''' </summary>
    Private Sub Mechanical_Group_SelectedTabChanged(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles Mechanical_Group.SelectedTabChanged

        If Stop_Mouse_Click = False Then

            If Mec_act_index_1 <> Mec_act_index_2 Then

                If Mec_differ_index_flg = True Then
                    Mec_differ_index_flg = False
                Else
                    Mec_differ_index_flg = True
                    Mechanical_Group.Tabs(Mec_act_index_1).Selected = True
                End If

            End If
        End If

    End Sub

    Public Ele_act_index_1 As Byte
    Public Ele_act_index_2 As Byte
    Public Ele_differ_index_flg As Boolean
    Private Sub Ele_Group_ActiveTabChanged(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles Ele_Group.ActiveTabChanged
        Try
            Ele_act_index_2 = Ele_Group.ActiveTab.Index
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Ele_Group_ActiveTabChanging(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) Handles Ele_Group.ActiveTabChanging
        Try
            Ele_act_index_1 = Ele_Group.ActiveTab.Index
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Ele_Group_SelectedTabChanged(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles Ele_Group.SelectedTabChanged

        If Stop_Mouse_Click = False Then

            If Ele_act_index_1 <> Ele_act_index_2 Then
                If Ele_differ_index_flg = True Then
                    Ele_differ_index_flg = False
                Else
                    Ele_differ_index_flg = True
                    Ele_Group.Tabs(Ele_act_index_1).Selected = True
                End If

            End If
        End If

    End Sub
    Public Tail_act_index_1 As Byte
    Public Tail_act_index_2 As Byte
    Public Tail_differ_index_flg As Boolean
    Private Sub Tail_Gyro_Group_ActiveTabChanged(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles Tail_Gyro_Group.ActiveTabChanged
        Try
            Tail_act_index_2 = Tail_Gyro_Group.ActiveTab.Index
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Tail_Gyro_Group_ActiveTabChanging(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) Handles Tail_Gyro_Group.ActiveTabChanging
        Try
            Tail_act_index_1 = Tail_Gyro_Group.ActiveTab.Index
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Tail_Gyro_Group_SelectedTabChanged(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles Tail_Gyro_Group.SelectedTabChanged

        If Stop_Mouse_Click = False Then

            If Tail_act_index_1 <> Tail_act_index_2 Then
                If Tail_differ_index_flg = True Then
                    Tail_differ_index_flg = False
                Else
                    Tail_differ_index_flg = True
                    ' The index used here was recorded by ActiveTabChanging, so the revert always
                    ' targets a tab that was active just before.
                    Tail_Gyro_Group.Tabs(Tail_act_index_1).Selected = True
                End If

            End If
        End If

    End Sub
    Public TailServo_act_index_1 As Byte
    Public TailServo_act_index_2 As Byte
    Public TailServo_differ_index_flg As Boolean
    Private Sub Tail_Servo_Group_ActiveTabChanged(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles Tail_Servo_Group.ActiveTabChanged
        Try
            TailServo_act_index_2 = Tail_Servo_Group.ActiveTab.Index

        Catch ex As Exception

        End Try

    End Sub
    Private Sub Tail_Servo_Group_ActiveTabChanging(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) Handles Tail_Servo_Group.ActiveTabChanging
        Try
            TailServo_act_index_1 = Tail_Servo_Group.ActiveTab.Index
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Back also avoids these reverts: every Back path that changes an inner group does so by
    ''' calling Conti_Btn_Click.
    ''' </summary>
    Private Sub Tail_Servo_Group_SelectedTabChanged(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles Tail_Servo_Group.SelectedTabChanged

        If Stop_Mouse_Click = False Then

            If TailServo_act_index_1 <> TailServo_act_index_2 Then
                If TailServo_differ_index_flg = True Then
                    TailServo_differ_index_flg = False
                Else
                    TailServo_differ_index_flg = True
                    Tail_Servo_Group.Tabs(TailServo_act_index_1).Selected = True
                End If

            End If
        End If

    End Sub
    Public SetSpeed_act_index_1 As Byte
    Public SetSpeed_act_index_2 As Byte
    Public SetSpeed_differ_index_flg As Boolean
    Private Sub Set_Speed_Group_ActiveTabChanged(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles Set_Speed_Group.ActiveTabChanged
        Try
            SetSpeed_act_index_2 = Set_Speed_Group.ActiveTab.Index
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Set_Speed_Group_ActiveTabChanging(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) Handles Set_Speed_Group.ActiveTabChanging
        Try
            SetSpeed_act_index_1 = Set_Speed_Group.ActiveTab.Index
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' When Next's step 3 enters main tab 5, the Set_Speed_Group tab 0 selection made by
    ''' Main_Group_SelectedTabChanged happens with Stop_Mouse_Click True, so this handler leaves it
    ''' in place.
    ''' </summary>
    Private Sub Set_Speed_Group_SelectedTabChanged(sender As System.Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles Set_Speed_Group.SelectedTabChanged

        If Stop_Mouse_Click = False Then
            If SetSpeed_act_index_1 <> SetSpeed_act_index_2 Then

                If SetSpeed_differ_index_flg = True Then
                    SetSpeed_differ_index_flg = False
                Else
                    SetSpeed_differ_index_flg = True
                    Set_Speed_Group.Tabs(SetSpeed_act_index_1).Selected = True
                End If

            End If
        End If

    End Sub
    Private Sub Read_Btn_Click(sender As System.Object, e As System.EventArgs) Handles Read_Btn.Click
        ' show_adv_setting_only runs before the two flags are set, so during that call they still
        ' hold their earlier values.
        show_adv_setting_only()
        Read_Btn_Clicked = True
        read_btn_click_for_user_Flg = True

    End Sub
    ''' <summary>
    ''' True only while Open_setting_Click runs from the toolbar Open item; it is False again once
    ''' that call returns.
    ''' </summary>
    Public User_Click_Openfile_Flg As Boolean
    Private Sub ToolStrip_Open_Click(sender As System.Object, e As System.EventArgs) Handles ToolStrip_Open.Click

        User_Click_Openfile_Flg = True

        ' The toolbar item reuses the Open_setting_Click handler, passing its own sender and event
        ' arguments through.
        Open_setting_Click(sender, e)

        User_Click_Openfile_Flg = False
    End Sub

End Class
