' Keeps each option text box on Form2 in step with its slider. It checks every entry, marks
' failures through ErrorProvider1 and an alarm label, and disables Pro_value when a check fails;
' when a value passes its numeric check, Pro_value takes its state from No_Error_Left. A typed
' value is tested for being numeric and for its own range, then copied to its slider. Moving a
' slider writes the text box, which runs the same checks through its TextChanged handler. Hiller
' and Bell also share a test on their sum, and two flag boxes drive the PictureBox3 and
' PictureBox4 toggles, which show an on or off image, write 1 or 0 back and enable or grey out the
' matching slider and box. Every change handler sets User_Change_Data_Flg; of the mouse hover and
' leave routines, only ComboBox2's do anything.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when slide_Hiller moves. This handler does no numeric or range marking for Hiller: the
    ''' slider value goes straight into the box, and only the sum with Bell is tested below.
    ''' </summary>
    Private Sub slide_Hiller_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slide_Hiller.ValueChanged
        User_Change_Data_Flg = True
        Hiller.ForeColor = Color.Red
        Hiller.Text = Int(slide_Hiller.Value)

        ' Both sides must be within 30..80 before the sum is tested, which also keeps the total
        ' within 60..160 for the UInt16 field. Val reads non-numeric text, such as an empty Bell
        ' box, as 0, which fails this gate and ends the handler without a mark.
        If Val(Hiller.Text) < 30 Or Val(Hiller.Text) > 80 Then Exit Sub
        If Val(Bell.Text) < 30 Or Val(Bell.Text) > 80 Then Exit Sub

        ' Example: Hiller 75 and Bell 78 give 153, above 151, so the pair is rejected; 75 and 70
        ' give 145 and pass.
        sum = Val(Hiller.Text) + Val(Bell.Text)

        ' Accepted sums are 79 through 151 inclusive. A failure here marks Hiller and shows
        ' alarm16. When the pair passes, this handler clears nothing; Bell_TextChanged is where a
        ' sum mark on Hiller is removed.
        If sum > 151 Or sum < 79 Then

            ErrorProvider1.SetError(Hiller, "79< She+Bell <151")
            alarm16.Text = "79<She+Bell<151"
            alarm16.Visible = True
            Pro_value.Enabled = False
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Holds the latest Hiller+Bell total for the three sum checks. In this file it is written only
    ''' after both sides passed the 30..80 gate, so it stays within 60..160 and fits a UInt16.
    ''' </summary>
    Dim sum As UInt16
    ''' <summary>
    ''' Judges a Bell value in three stages: numeric test, its own 30..80 range with the copy to the
    ''' slider, then the sum with Hiller. Only the numeric stage and the clearing of Hiller's sum
    ''' mark let Pro_value become enabled again; the other stages can only turn it off.
    ''' </summary>
    Private Sub Bell_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bell.TextChanged

        User_Change_Data_Flg = True
        ' The numeric check clears the error and re-enables Pro_value first (unless another box is
        ' still flagged), so the range test below must come after it to disable Pro_value again.
        ' Swapping them would leave the save button enabled for out-of-range input.
        If IsNumeric(Bell.Text) = False Then
            ' Text such as "abc" or an empty box also makes the Int call below throw, so the
            ' handler ends in the catch with just this mark, without touching the slider or the
            ' sum.
            ErrorProvider1.SetError(Bell, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ' Setting an empty message removes the ErrorProvider icon. It also drops any earlier
            ' range or sum mark on Bell, so each edit re-judges Bell from scratch.
            ErrorProvider1.SetError(Bell, "")
            Pro_value.Enabled = No_Error_Left()
            alarm17.Visible = False

        End If

        Try
            ' Int floors after the text is converted, so 45.7 is tested as 45 and 80.9 passes as
            ' 80. Text that cannot be converted throws into the catch.
            Dim number As Double = Int(Bell.Text)
            ' A range failure does not leave the handler: the value still turns red and is still
            ' sent to the slider.
            If number < 30 Or number > 80 Then
                ErrorProvider1.SetError(Bell, "Over Range.")
                Pro_value.Enabled = False
                alarm17.Text = "Over Range."
                alarm17.Visible = True
            End If

            Bell.ForeColor = Color.Red
            ' When the slider value actually changes, slide_Bell_ValueChanged writes the whole
            ' number back, so a typed 45.7 becomes 45 in the box. If the slider already held 45,
            ' no write-back happens and the text stays as typed. Because the write-back text
            ' matches, the round trip stops after at most one echo.
            slide_Bell.Value = Int(Bell.Text)


        Catch ex As Exception

            ' Leaving here skips the Hiller fill-in and the sum test, so a Bell value that cannot
            ' be converted, or whose slider assignment throws, never reaches the sum check.
            Exit Sub
        End Try

        ' An empty Hiller box is filled from its slider so that the sum below has a real left side
        ' instead of Val's 0 for empty text.
        If Hiller.Text = "" Then Hiller.Text = slide_Hiller.Value.ToString

        ' This gate matches the one in slide_Hiller_ValueChanged. A failure here ends the handler,
        ' leaving Bell's own marks from above in place.
        If Val(Hiller.Text) < 30 Or Val(Hiller.Text) > 80 Then Exit Sub
        If Val(Bell.Text) < 30 Or Val(Bell.Text) > 80 Then Exit Sub

        sum = Val(Hiller.Text) + Val(Bell.Text)

        ' Here the mark goes on Bell with alarm17. Example: Bell 35 with Hiller 40 gives 75, below
        ' 79, so Bell is flagged.
        If sum > 151 Or sum < 79 Then

            ErrorProvider1.SetError(Bell, "79< She+Bell <151")
            alarm17.Text = "79<She+Bell<151"
            alarm17.Visible = True
            Pro_value.Enabled = False
            Exit Sub
        ElseIf ErrorProvider1.GetError(Hiller) Like "79<*" Then
            ' The pair passes now, so the sum mark left on Hiller by the earlier pair is cleared.
            ErrorProvider1.SetError(Hiller, "")
            alarm16.Visible = False
            ' Pro_value is re-evaluated after Hiller's mark is removed, so the removal counts
            ' toward No_Error_Left's result.
            Pro_value.Enabled = No_Error_Left()
        End If

    End Sub

    Private Sub slide_Bell_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slide_Bell.ValueChanged
        User_Change_Data_Flg = True
        Bell.ForeColor = Color.Red
        ' Setting Bell.Text runs Bell_TextChanged whenever the text differs. That handler
        ' re-validates Bell and runs its own sum check before the copy below runs.
        Bell.Text = Int(slide_Bell.Value)

        ' When Bell.Text already equalled the new value, Bell_TextChanged did not run, so this
        ' repeat of the gate and the sum test is then the only sum check for this slider move.
        ' Otherwise it reaches the same verdict again.
        If Val(Hiller.Text) < 30 Or Val(Hiller.Text) > 80 Then Exit Sub
        If Val(Bell.Text) < 30 Or Val(Bell.Text) > 80 Then Exit Sub

        sum = Val(Hiller.Text) + Val(Bell.Text)

        If sum > 151 Or sum < 79 Then

            ErrorProvider1.SetError(Bell, "79< She+Bell <151")
            alarm17.Text = "79<She+Bell<151"
            alarm17.Visible = True
            Pro_value.Enabled = False
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Rud_ACC follows the plain pattern shared with Back, Roll_Ele_Comp, Piro_Opt and Bell_Delay:
    ''' a numeric check, a floored range check against 0..100, then a copy to slide_Rud_ACC. There
    ''' is no joint check, and alarm18's text is not set here.
    ''' </summary>
    Private Sub Rud_ACC_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rud_ACC.TextChanged

        User_Change_Data_Flg = True
        If IsNumeric(Rud_ACC.Text) = False Then
            ErrorProvider1.SetError(Rud_ACC, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Rud_ACC, "")
            Pro_value.Enabled = No_Error_Left()
            alarm18.Visible = False
        End If

        Try
            ' Int floors, so -0.5 becomes -1 and is flagged, while 100.9 becomes 100 and passes.
            Dim number As Double = Int(Rud_ACC.Text)
            If number < 0 Or number > 100 Then
                ErrorProvider1.SetError(Rud_ACC, "Over Range.")
                Pro_value.Enabled = False
                alarm18.Visible = True
            End If

            Rud_ACC.ForeColor = Color.Red
            ' As with Bell, this write can echo back through slide_Rud_ACC_ValueChanged and
            ' replace a typed fraction with the whole number when the slider value changes.
            slide_Rud_ACC.Value = Int(Rud_ACC.Text)

        Catch ex As Exception

            ' The numeric mark set above survives this exit; only the red colour and the slider
            ' copy are skipped.
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Setting Rud_ACC.Text runs Rud_ACC_TextChanged whenever the text differs, which validates the
    ''' value and copies it back to this slider.
    ''' </summary>
    Private Sub slide_Rud_ACC_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slide_Rud_ACC.ValueChanged
        User_Change_Data_Flg = True
        Rud_ACC.ForeColor = Color.Red
        Rud_ACC.Text = Int(slide_Rud_ACC.Value)
    End Sub

    ''' <summary>
    ''' Back uses the same steps as Rud_ACC_TextChanged, with an accepted range of 10..100 and
    ''' alarm19. For example, 9.99 floors to 9 and is flagged, while 10 passes.
    ''' </summary>
    Private Sub Back_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Back.TextChanged

        User_Change_Data_Flg = True
        If IsNumeric(Back.Text) = False Then
            ErrorProvider1.SetError(Back, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Back, "")
            Pro_value.Enabled = No_Error_Left()
            alarm19.Visible = False
        End If

        Try
            Dim number As Double = Int(Back.Text)


            If number < 10 Or number > 100 Then
                ErrorProvider1.SetError(Back, "Over Range.")
                Pro_value.Enabled = False
                alarm19.Visible = True
            End If

            Back.ForeColor = Color.Red
            ' An out-of-range value still reaches the slider. If that assignment throws, the catch
            ' ends the handler with the range mark already set.
            slide_Back.Value = Int(Back.Text)


        Catch ex As Exception

            Exit Sub
        End Try
    End Sub

    Private Sub slide_Back_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slide_Back.ValueChanged
        User_Change_Data_Flg = True
        Back.ForeColor = Color.Red
        ' This handler itself checks nothing; writing Back.Text hands validation to
        ' Back_TextChanged whenever the text differs.
        Back.Text = Int(slide_Back.Value)
    End Sub

    ''' <summary>
    ''' Roll_Ele_Comp accepts 20..100 and uses alarm20. For example, 20.4 floors to 20 and passes,
    ''' while 19.99 floors to 19 and is flagged.
    ''' </summary>
    Private Sub Roll_Ele_Comp_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Roll_Ele_Comp.TextChanged
        User_Change_Data_Flg = True
        If IsNumeric(Roll_Ele_Comp.Text) = False Then
            ErrorProvider1.SetError(Roll_Ele_Comp, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Roll_Ele_Comp, "")
            Pro_value.Enabled = No_Error_Left()
            alarm20.Visible = False
        End If

        Try
            Dim number As Double = Int(Roll_Ele_Comp.Text)
            If number < 20 Or number > 100 Then
                ErrorProvider1.SetError(Roll_Ele_Comp, "Over Range.")
                Pro_value.Enabled = False
                alarm20.Visible = True
            End If
            Roll_Ele_Comp.ForeColor = Color.Red
            slide_Roll_Ele_Comp.Value = Int(Roll_Ele_Comp.Text)
        Catch ex As Exception

            Exit Sub
        End Try

    End Sub

    Private Sub slide_Roll_Ele_Comp_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slide_Roll_Ele_Comp.ValueChanged
        User_Change_Data_Flg = True
        Roll_Ele_Comp.ForeColor = Color.Red
        ' Validation of the slider's value happens in Roll_Ele_Comp_TextChanged, which this write
        ' triggers when the text differs.
        Roll_Ele_Comp.Text = Int(slide_Roll_Ele_Comp.Value)
    End Sub

    ''' <summary>
    ''' Piro_Opt accepts 20..100 and uses alarm21. PictureBox3_Click disables this box and its
    ''' slider when the Piro option is off, yet this check still runs for any text written to the
    ''' box by code while it is disabled.
    ''' </summary>
    Private Sub Piro_Opt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Piro_Opt.TextChanged
        User_Change_Data_Flg = True


        If IsNumeric(Piro_Opt.Text) = False Then
            ErrorProvider1.SetError(Piro_Opt, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Piro_Opt, "")
            Pro_value.Enabled = No_Error_Left()

            alarm21.Visible = False
        End If

        Try
            Dim number As Double = Int(Piro_Opt.Text)


            If number < 20 Or number > 100 Then
                ErrorProvider1.SetError(Piro_Opt, "Over Range.")
                Pro_value.Enabled = False
                alarm21.Visible = True
            End If

            Piro_Opt.ForeColor = Color.Red
            ' This copy runs even for a value flagged as over range, as in the other handlers.
            slide_Piro_Opt.Value = Int(Piro_Opt.Text)


        Catch ex As Exception

            Exit Sub
        End Try

    End Sub

    Private Sub slide_Piro_Opt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slide_Piro_Opt.ValueChanged
        User_Change_Data_Flg = True
        Piro_Opt.ForeColor = Color.Red
        ' Writing the text runs Piro_Opt_TextChanged when it differs; this handler only marks the
        ' change and colours the box.
        Piro_Opt.Text = Int(slide_Piro_Opt.Value)
    End Sub

    ''' <summary>
    ''' Bell_Delay accepts 0..100 and uses alarm22. PictureBox4_Click enables or disables this box
    ''' and its slider with the Bell_Delay option.
    ''' </summary>
    Private Sub Bell_Delay_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bell_Delay.TextChanged
        User_Change_Data_Flg = True

        If IsNumeric(Bell_Delay.Text) = False Then
            ErrorProvider1.SetError(Bell_Delay, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Bell_Delay, "")
            Pro_value.Enabled = No_Error_Left()
            alarm22.Visible = False
        End If

        Try
            Dim number As Double = Int(Bell_Delay.Text)


            If number < 0 Or number > 100 Then
                ErrorProvider1.SetError(Bell_Delay, "Over Range.")
                Pro_value.Enabled = False
                alarm22.Visible = True
            End If

            Bell_Delay.ForeColor = Color.Red
            slide_Bell_Delay.Value = Int(Bell_Delay.Text)


        Catch ex As Exception

            Exit Sub
        End Try

    End Sub

    Private Sub slide_Bell_Delay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slide_Bell_Delay.ValueChanged
        User_Change_Data_Flg = True
        Bell_Delay.ForeColor = Color.Red
        ' Validation of the slider's value happens in Bell_Delay_TextChanged, which this write
        ' triggers when the text differs.
        Bell_Delay.Text = Int(slide_Bell_Delay.Value)
    End Sub

    ''' <summary>
    ''' Turns a 0 or 1 in Piro_Flag into the Piro toggle state through PictureBox3_Click. No alarm
    ''' label is used for this box; a failure shows only as the ErrorProvider mark.
    ''' </summary>
    Private Sub Piro_Flag_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Piro_Flag.TextChanged
        User_Change_Data_Flg = True
        If IsNumeric(Piro_Flag.Text) = False Then
            ErrorProvider1.SetError(Piro_Flag, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Piro_Flag, "")
            Pro_value.Enabled = No_Error_Left()

        End If

        Try
            Dim number As Double = Int(Piro_Flag.Text)
            ' Floored values outside 0..1, such as 2 or -1, are marked and reach neither branch
            ' below, so the toggle keeps its state. A value of 1.5 floors to 1 and counts as on.
            If number < 0 Or number > 1 Then
                ErrorProvider1.SetError(Piro_Flag, "Over Range.")
                Pro_value.Enabled = False
            End If
            Piro_Flag.ForeColor = Color.Red
            ' PictureBox3_Click flips Piro_off_flg before acting, so Piro_off_flg is preset to the
            ' opposite state. A flag of 1 sets True, the flip makes it False, and False is the "on"
            ' branch.
            If Int(Piro_Flag.Text) = 1 Then Piro_off_flg = True : PictureBox3_Click(sender, e)
            ' In a single-line If, every statement joined by the colon is conditional, so the
            ' preset and the call happen together or not at all. The two tests exclude each other,
            ' so at most one call runs per change.
            If Int(Piro_Flag.Text) = 0 Then Piro_off_flg = False : PictureBox3_Click(sender, e)

        Catch ex As Exception

            ' Text that cannot be converted ends here with only the numeric mark set, and the
            ' toggle is left as it was.
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Handles Bell_Delay_Flag the same way as Piro_Flag_TextChanged handles Piro_Flag, with
    ''' PictureBox4_Click and Bell_Delay_off_flg. Values outside 0..1 are marked and change nothing.
    ''' </summary>
    Private Sub Bell_Delay_Flag_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bell_Delay_Flag.TextChanged
        User_Change_Data_Flg = True
        If IsNumeric(Bell_Delay_Flag.Text) = False Then
            ErrorProvider1.SetError(Bell_Delay_Flag, "Not a numeric value.")
            Pro_value.Enabled = False
        Else
            ErrorProvider1.SetError(Bell_Delay_Flag, "")
            Pro_value.Enabled = No_Error_Left()

        End If

        Try
            Dim number As Double = Int(Bell_Delay_Flag.Text)
            If number < 0 Or number > 1 Then
                ErrorProvider1.SetError(Bell_Delay_Flag, "Over Range.")
                Pro_value.Enabled = False
            End If
            Bell_Delay_Flag.ForeColor = Color.Red
            ' Same opposite preset as for Piro_off_flg: Bell_Delay_off_flg set here is flipped by
            ' PictureBox4_Click before it picks a branch.
            If Int(Bell_Delay_Flag.Text) = 1 Then Bell_Delay_off_flg = True : PictureBox4_Click(sender, e)
            ' As with Piro_Flag, the two tests exclude each other, and the colon keeps the preset
            ' and the call together.
            If Int(Bell_Delay_Flag.Text) = 0 Then Bell_Delay_off_flg = False : PictureBox4_Click(sender, e)


        Catch ex As Exception

            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the Piro option and records it in Piro_off_flg: after the flip, False means on.
    ''' Piro_Flag_TextChanged also calls this when a flag value arrives, so User_Change_Data_Flg is
    ''' set even without a click.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        User_Change_Data_Flg = True
        ' The flip comes before the branch. For example, a user click while Piro_off_flg is False
        ' makes it True, so the else branch turns the option off.
        Piro_off_flg = Not Piro_off_flg
        If Piro_off_flg = False Then
            PictureBox3.BackgroundImage = My.Resources._on
            ' Writing the flag runs Piro_Flag_TextChanged when the text differs. That handler
            ' presets Piro_off_flg and calls back here, and the preset makes the nested flip land on
            ' this same branch, so Piro_off_flg ends as this call left it.
            Piro_Flag.Text = 1
            slide_Piro_Opt.Appearance.BackColor = Color.DodgerBlue '- 背景颜色
            slide_Piro_Opt.Appearance.BackColor2 = Color.MidnightBlue '- 背景颜色

            ' On this branch the slider and Piro_Opt are enabled together, so both can be edited
            ' once the option is on.
            slide_Piro_Opt.Enabled = True
            Piro_Opt.Enabled = True

        Else
            PictureBox3.BackgroundImage = My.Resources.off
            ' Writing 0 runs Piro_Flag_TextChanged when the text differs. That handler presets
            ' Piro_off_flg to False, and the nested flip makes it True again, so the nested call
            ' takes this same branch.
            Piro_Flag.Text = 0


            slide_Piro_Opt.Appearance.BackColor = Color.LightGray '- 背景颜色
            slide_Piro_Opt.Appearance.BackColor2 = Color.WhiteSmoke '- 背景颜色

            ' While the option is off, both controls reject user edits; the value they hold is
            ' left unchanged here.
            slide_Piro_Opt.Enabled = False
            Piro_Opt.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Mirrors PictureBox3_Click for the Bell_Delay option, recorded in Bell_Delay_off_flg: after the
    ''' flip, False means on.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        User_Change_Data_Flg = True
        ' With Bell_Delay_off_flg True before a click, the flip makes it False and the on branch
        ' runs, showing the on image and writing 1.
        Bell_Delay_off_flg = Not Bell_Delay_off_flg
        If Bell_Delay_off_flg = False Then
            PictureBox4.BackgroundImage = My.Resources._on
            ' As in PictureBox3_Click, this write can re-enter through Bell_Delay_Flag_TextChanged,
            ' and the preset there keeps the nested call on this branch.
            Bell_Delay_Flag.Text = 1
            slide_Bell_Delay.Appearance.BackColor = Color.DodgerBlue '- 背景颜色
            slide_Bell_Delay.Appearance.BackColor2 = Color.MidnightBlue '- 背景颜色

            slide_Bell_Delay.Enabled = True
            Bell_Delay.Enabled = True

        Else
            PictureBox4.BackgroundImage = My.Resources.off
            ' Writing 0 can re-enter through Bell_Delay_Flag_TextChanged, whose False preset is
            ' flipped back to True, so the nested call stays on this branch.
            Bell_Delay_Flag.Text = 0
            slide_Bell_Delay.Appearance.BackColor = Color.LightGray '- 背景颜色
            slide_Bell_Delay.Appearance.BackColor2 = Color.WhiteSmoke '- 背景颜色

            ' Disabling both controls stops user edits to the delay value while the option is off;
            ' the value itself is not reset.
            slide_Bell_Delay.Enabled = False
            Bell_Delay.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This routine and the hover and leave routines after it, through slide8_MouseLeave, have no
    ''' Handles clause and empty bodies, so running one changes nothing.
    ''' </summary>
    Private Sub slide13_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide13_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide18_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide18_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide19_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide19_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide20_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide20_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide31_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide31_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide14_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide14_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide21_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide21_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide22_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide22_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide23_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide23_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide32_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide32_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide15_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide15_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide28_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide28_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide29_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide29_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide30_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide30_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide26_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide26_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide16_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide16_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide17_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide17_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide27_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide27_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide34_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide34_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide25_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide25_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide33_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide33_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide24_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide24_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PictureBox3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PictureBox3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PictureBox4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PictureBox4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide11_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide11_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide9_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide9_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide10_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide10_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide5_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide12_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide12_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide6_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide7_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide8_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub slide8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' The Label and _3G hover routines are empty. Their leave routines only call reload_ini_pic,
    ''' which has an empty body.
    ''' </summary>
    Private Sub Label75_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub _3G09_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Label75_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Because reload_ini_pic is empty, this call has no effect.
        reload_ini_pic()
    End Sub

    Private Sub _3G09_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        reload_ini_pic()
    End Sub

    Private Sub Label74_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub _3G10_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Label74_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        reload_ini_pic()
    End Sub
    Private Sub _3G10_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        reload_ini_pic()
    End Sub
    Private Sub Label69_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub _3G11_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub _3G11_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

        reload_ini_pic()
    End Sub

    Private Sub Label69_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        reload_ini_pic()
    End Sub

    Private Sub label34_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub _3G12_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' The label34 and _3G12 leave routines do not call reload_ini_pic, unlike the other Label and
    ''' _3G pairs; all four routines here are empty.
    ''' </summary>
    Private Sub label34_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub _3G12_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Label70_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub _3G13_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Label70_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        reload_ini_pic()
    End Sub
    Private Sub _3G13_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        reload_ini_pic()
    End Sub

    Private Sub Label71_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub _3G14_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Label71_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        reload_ini_pic()
    End Sub
    Private Sub _3G14_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        reload_ini_pic()
    End Sub
    Private Sub Label73_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub _3G15_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Label73_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        reload_ini_pic()
    End Sub
    Private Sub _3G15_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        reload_ini_pic()
    End Sub
    Private Sub Label72_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub _3G16_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Label72_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        reload_ini_pic()
    End Sub
    Private Sub _3G16_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        reload_ini_pic()
    End Sub
    ''' <summary>
    ''' Public, with an empty body. Every leave routine in this file that calls it therefore has no
    ''' effect.
    ''' </summary>
    Public Sub reload_ini_pic()

    End Sub

    ''' <summary>
    ''' The TabPage hover and leave routines have no Handles clause and empty bodies.
    ''' </summary>
    Private Sub TabPage01_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub TabPage01_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub TabPage02_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub TabPage02_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub TabPage03_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub TabPage03_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub TabPage04_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub TabPage04_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub TabPage4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub TabPage4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub TabPage1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub TabPage1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' The body is empty. The leave routines for connectBtn, PictureBox6, Pro_value, rec_setting,
    ''' Open_setting, Save and net_update call it and so have no effect.
    ''' </summary>
    Sub right_reload()
    End Sub

    Private Sub connectBtn_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub connectBtn_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        right_reload()
    End Sub

    Private Sub PictureBox6_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PictureBox6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        right_reload()
    End Sub

    Private Sub Pro_value_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Pro_value_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        right_reload()
    End Sub
    Private Sub rec_setting_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub rec_setting_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        right_reload()
    End Sub
    Private Sub Open_setting_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Open_setting_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        right_reload()
    End Sub
    Private Sub Save_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Save_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        right_reload()
    End Sub
    ''' <summary>
    ''' Among the hover and leave routines, only this pair carries Handles clauses. link_chk_flg is
    ''' True from the hover until the pointer leaves ComboBox2. MouseHover is raised only after the
    ''' pointer rests over the control, so a quick pass across it leaves the flag False.
    ''' </summary>
    Private Sub ComboBox2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.MouseHover
        link_chk_flg = True

    End Sub

    ''' <summary>
    ''' Resetting on leave means the flag never stays True once the pointer is off ComboBox2.
    ''' </summary>
    Private Sub ComboBox2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.MouseLeave
        link_chk_flg = False
    End Sub

    Private Sub net_update_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Like the other right_reload callers, this leave routine has no effect because right_reload
    ''' is empty.
    ''' </summary>
    Private Sub net_update_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        right_reload()
    End Sub

End Class
